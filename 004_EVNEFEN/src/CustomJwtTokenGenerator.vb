' Builds an RS256-signed JSON Web Token for a device in place of the base generator's token. The
' private key arrives as RSA XML, and the device name is used as both the key id header and the
' subject. The token's not-before and issued-at times come from GetIssuedTime.
Imports VALLANOR.CCS.Client
Imports System.Security.Cryptography
Imports System.Threading.Tasks
Imports JWT
Imports JWT.Builder
Imports JWT.Algorithms

Public Class CustomJwtTokenGenerator
	Inherits DefaultJwtTokenGenerator

	Public Sub New()
		MyBase.New()
	End Sub

	Public Overrides Function GenerateAsync(deviceName As String, prodaOrgId As String, privateKey As String) As Task(Of String)
		Dim issuedAt As DateTime = GetIssuedTime()
		' Both not-before and issued-at use this value, so the token is valid at once; an issue
		' time of 10:00 gives an expiry of 10:15.
		Dim iat As Long = New DateTimeOffset(issuedAt).ToUnixTimeSeconds()
		Dim exp As Long = New DateTimeOffset(issuedAt.AddMinutes(15)).ToUnixTimeSeconds()

		Using rsaNs As RSA = RSA.Create()
		' The key must be XML containing the private parameters, because the same RSA object both
		' signs and verifies.
		rsaNs.FromXmlString(privateKey)

		Dim token As String = JwtBuilder.Create().WithAlgorithm(New RS256Algorithm(rsaNs, rsaNs)).AddHeader(HeaderName.KeyId, deviceName).AddClaim("sub", deviceName).AddClaim(ClaimName.NotBefore, iat).AddClaim(ClaimName.ExpirationTime, exp).AddClaim(ClaimName.IssuedAt, iat).AddClaim(ClaimName.Audience, "https://proda.humanservices.gov.au").AddClaim(ClaimName.Issuer, prodaOrgId).Encode()

		Return Task.FromResult(Of String)(token)
		End Using
	End Function

End Class
