' Looks up the GUID of a fixed classification row and inserts the row when none is found, giving
' ids for the payment gateway refund, EzyPay surcharge and BCP support types. Refund and surcharge
' ids are matched by TypeID and Name on every call. The BCP id is matched by TypeID and Code, then
' held in a shared field for the life of the process.
Imports MySql.Data.MySqlClient

Public Class ClassificationsManager
    ''' <summary>
    ''' Cache for GetBcpPaymentSupportTypeId. It stays blank until the first successful lookup and
    ''' is reused after that without querying.
    ''' </summary>
    Private Shared _bcpSupportClassId As String
    Public Const DefaultGatewayRefundType As String = "(Payment Gateway Refund)"
    Public Const DefaultEzypaySurchargeType As String = "(EzyPay Surcharge)"
    Public Const DefaultBcpSupportCovid19Type As String = "(BCP Support - COVID19)"

    Public Shared Function GetGatewayRefundTypeGuid() As String
        Dim refundId As String = GetOrCreateClassificationId(TypeOfClassification.PaymentRefundType, DefaultGatewayRefundType)
        Return refundId
    End Function

    Public Shared Function GetEzyPaySurchargeId() As String
        Dim surchargeId As String = GetOrCreateClassificationId(TypeOfClassification.SurchargeType, DefaultEzypaySurchargeType)
        Return surchargeId
    End Function

    Public Shared Function GetBcpPaymentSupportTypeId() As String
        ' A blank value means the id has not been looked up yet. Once it is set, later changes to
        ' the database row are not seen.
        If String.IsNullOrWhiteSpace(_bcpSupportClassId) Then
            _bcpSupportClassId = GetOrCreateClassificationIdByCode(TypeOfClassification.AdditionalFee, "BCP", DefaultBcpSupportCovid19Type)
        End If

        Return _bcpSupportClassId
    End Function

    Private Shared Function GetOrCreateClassificationId(ByVal typeOfClass As TypeOfClassification, ByVal type As String) As String
        ' Interpolating the lookup into a string turns a Nothing or DBNull result into an empty
        ' string, which the next line treats as not found.
        Dim classificationId As String = $"{gblDBConnector.GetSQLValue($"Select ClassificationsGuid From Classifications Where TypeID = {Convert.ToInt32(typeOfClass)} And Name = '{MySqlHelper.EscapeString(If(type, ""))}'  LIMIT 1")}"

        If Not String.IsNullOrEmpty(classificationId) Then Return classificationId

        ' A new row gets a fresh GUID and Visible set to True, and that id is returned without
        ' being read back.
        classificationId = Guid.NewGuid().ToString()
        gblDBConnector.ExecuteNonQuery($"Insert Into Classifications (Name, ClassificationsGuid, TypeID, Visible) Values ('{MySqlHelper.EscapeString(If(type, ""))}', '{classificationId}', {Convert.ToInt32(typeOfClass)}, True)")

        Return classificationId
    End Function

    Private Shared Function GetOrCreateClassificationIdByCode(ByVal typeOfClass As TypeOfClassification, ByVal code As String, ByVal name As String) As String
        ' Matching is on Code alone, so an existing row with this code is returned even when its
        ' Name differs from the name passed in.
        Dim classificationId As String = $"{gblDBConnector.GetSQLValue($"Select ClassificationsGuid From Classifications Where TypeID = {Convert.ToInt32(typeOfClass)} And Code = '{MySqlHelper.EscapeString(If(code, ""))}'  LIMIT 1")}"

        If Not String.IsNullOrEmpty(classificationId) Then Return classificationId

        classificationId = Guid.NewGuid().ToString()
        gblDBConnector.ExecuteNonQuery($"Insert Into Classifications (Code, Name, ClassificationsGuid, TypeID, Visible) Values ('{MySqlHelper.EscapeString(If(code, ""))}', '{MySqlHelper.EscapeString(If(name, ""))}', '{classificationId}', {Convert.ToInt32(typeOfClass)}, True)")

        Return classificationId
    End Function
End Class
