Imports System.Reflection
Imports System.Drawing
Imports System.Resources
Imports System.Security.Cryptography
Imports EVNEFEN

Public Class NamesTests
    <Fact>
    Public Sub Simple3DesDecryptsWhatItEncryptedAndRefusesAnotherKey()
        Dim cipherText = New Simple3Des("KM7Key").EncryptData("pw1234!")
        Assert.NotEqual("pw1234!", cipherText)
        Assert.Equal("pw1234!", New Simple3Des("KM7Key").DecryptData(cipherText))
        Assert.ThrowsAny(Of CryptographicException)(Function() New Simple3Des("KM8Key").DecryptData(cipherText))
    End Sub

    <Fact>
    Public Sub ASavedSettingIsReadBackAfterAReload()
        Dim settings = EVNEFEN.My.MySettings.Default
        Dim before = settings.KM_KioskExpiry_LastReminderDate
        Dim saved = New Date(2031, 5, 6, 7, 8, 0)
        Try
            settings.KM_KioskExpiry_LastReminderDate = saved
            settings.Save()
            settings.KM_KioskExpiry_LastReminderDate = Date.MinValue
            settings.Reload()
            Assert.Equal(saved, settings.KM_KioskExpiry_LastReminderDate)
        Finally
            settings.KM_KioskExpiry_LastReminderDate = before
            settings.Save()
        End Try
    End Sub

    <Fact>
    Public Sub EveryImageOfMyResourcesLoads()
        Dim missing = GetType(Simple3Des).Assembly.GetType("EVNEFEN.My.Resources.Resources") _
            .GetProperties(BindingFlags.Static Or BindingFlags.NonPublic Or BindingFlags.Public) _
            .Where(Function(p) p.PropertyType Is GetType(Bitmap) OrElse p.PropertyType Is GetType(Icon)) _
            .Where(Function(p) p.GetValue(Nothing) Is Nothing).Select(Function(p) p.Name).ToList()
        Assert.Empty(missing)
    End Sub

    ''' <summary>
    ''' Creating a form runs its designer, which reads EVNEFEN.FormName.resources. Only failures in
    ''' reading resources count here: a missing .resx throws MissingManifestResourceException, a
    ''' value of the wrong kind fails in System.Resources or in the designer's cast. Forms that fail
    ''' for other reasons (a database read in the constructor) are left to their own tests, and each
    ''' form is made on a thread of its own so that one stopped at a message box is passed over.
    ''' </summary>
    <Fact>
    Public Sub EveryFormThatReadsResourcesCanBeCreated()
        Dim program = GetType(Simple3Des).Assembly
        Dim failures As New List(Of String)
        For Each formType In program.GetTypes().Where(Function(t) GetType(Form).IsAssignableFrom(t) AndAlso Not t.IsAbstract)
            Dim cause As Exception = Nothing
            Dim maker As New Threading.Thread(
                Sub()
                    Try
                        Dim ctor = formType.GetConstructors().OrderBy(Function(c) c.GetParameters().Length).First()
                        Using form = CType(ctor.Invoke(New Object(ctor.GetParameters().Length - 1) {}), Form)
                        End Using
                    Catch ex As Exception
                        cause = If(ex.InnerException, ex)
                    End Try
                End Sub) With {.IsBackground = True}
            maker.SetApartmentState(Threading.ApartmentState.STA)
            maker.Start()
            If Not maker.Join(TimeSpan.FromSeconds(10)) OrElse cause Is Nothing Then Continue For
            If TypeOf cause Is MissingManifestResourceException OrElse
                (TypeOf cause Is InvalidCastException AndAlso $"{cause.StackTrace}".Contains("InitializeComponent")) OrElse
                $"{cause.StackTrace}".Contains("System.Resources.") Then
                failures.Add($"{formType.Name}: {cause.Message}")
            End If
        Next
        Assert.Contains("EVNEFEN.FrmLogin.resources", program.GetManifestResourceNames())
        Assert.Empty(failures)
    End Sub
End Class
