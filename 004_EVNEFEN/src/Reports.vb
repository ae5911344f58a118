' Builds an enrolments contact-details Crystal report and opens it in a viewer. OnLoad offers care
' types for the centre's approval IDs, and the button turns the chosen type into an approval ID
' plus a caption. print then runs one adapter fill chosen from the filters, fills derived columns,
' sets the report's formula fields and shows the viewer. The two component classes at the end wrap
' payments reports for the Crystal cached-report interface, each building a fresh report document
' and reporting fixed cache settings.
Imports System.Windows.Forms
Imports CrystalDecisions.CrystalReports.Engine
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.ReportSource

Public Class frmCCMSEnrolmentsContactDet

    Dim dsEnrollment As DataSet

    Protected Overrides Sub OnLoad(e As EventArgs)
        MyBase.OnLoad(e)
        ' The care-type combo and its label appear only for OSHC centres, so for any other centre
        ' btnReport leaves the approval ID empty.
        cmbTypeOfCare.Visible = clsCentreDetails.CentreType = TypeOfCentre.OSHC
        lblTypeOfCare.Visible = cmbTypeOfCare.Visible
        ' A care type is offered only when its approval ID is non-blank after trimming, so picking
        ' one never yields an empty approval ID.
        If Trim(clsCentreDetails.ServiceCCBApprovalIDBSC) <> "" Then
            cmbTypeOfCare.Items.Add("Before")
        End If
        If Trim(clsCentreDetails.ServiceCCBApprovalIDASC) <> "" Then
            cmbTypeOfCare.Items.Add("After")
        End If

        If Trim(clsCentreDetails.ServiceCCBApprovalIDVAC) <> "" Then
            cmbTypeOfCare.Items.Add("Vacational")
        End If
    End Sub

    Private Sub btnReport_Click(sender As Object, e As EventArgs) Handles btnReport.Click
        ' Both values stay empty unless the centre is OSHC and a listed care type is chosen, and
        ' print treats an empty approval ID as "no approval filter".
        Dim vApprovalId As String = ""
        Dim vForText As String = ""

        If clsCentreDetails.CentreType = TypeOfCentre.OSHC Then

            ' Any text that is not a listed type falls through the Select without a match and
            ' leaves both values empty.
            If cmbTypeOfCare.Text <> "All" Then
                Select Case cmbTypeOfCare.Text
                    Case "Before"
                        vApprovalId = clsCentreDetails.ServiceCCBApprovalIDBSC
                        vForText = "Type Of Care: Before School Care"
                    Case "After"
                        vApprovalId = clsCentreDetails.ServiceCCBApprovalIDASC
                        vForText = "Type Of Care: After School Care"
                    Case "Vacational"
                        vApprovalId = clsCentreDetails.ServiceCCBApprovalIDVAC
                        vForText = "Type Of Care: Vacational Care"
                End Select
            End If
        End If

        print(vApprovalId, vForText)
    End Sub

    ''' <summary>
    ''' The checks run in order and the first one that matches fills the table. Each GoTo jumps out
    ''' of the Using block, which disposes the connection, to the shared report-building code.
    ''' </summary>
    Private Sub print(vApprovalId As String, vForText As String)
        Dim ds As New dsCCMSEnrollments
        Using cnn As New MySqlConnection(gblConnectionString)

            Dim adapter = New dsCCMSEnrollmentsTableAdapters.CCMSEnrolmentsTableAdapter
            adapter.Connection = cnn

            ' The not-enrolled fill ignores type, status and approval ID, which is why the
            ' checkbox handler disables those combos.
            If Me.chkNotEnrolled.Checked Then
                adapter.FillByNotEnroled(ds.CCMSEnrolments)
            Else
                ' A blank or "All" entry counts as unset. For example, with type "All", a status
                ' chosen and care "Before", the first three checks fail and the fourth fails
                ' because status is set, so FillByStatusByApproval runs.
                If Trim(cmbType.Text) = "" OrElse Trim(cmbType.Text) = "All" Then
                    If Trim(cmbStatus.Text) = "" OrElse Trim(cmbStatus.Text) = "All" Then
                        If vApprovalId = "" Then
                            adapter.Fill(ds.CCMSEnrolments)
                            GoTo lbInside
                        End If
                    End If
                End If

                ' With type and status both unset, this is reached only when an approval ID is
                ' present, because the empty case already jumped away.
                If Trim(cmbType.Text) = "" OrElse Trim(cmbType.Text) = "All" Then
                    If Trim(cmbStatus.Text) = "" OrElse Trim(cmbStatus.Text) = "All" Then
                        adapter.FillByApprovalID(ds.CCMSEnrolments, vApprovalId)
                        GoTo lbInside
                    End If
                End If


                If Trim(cmbType.Text) = "" OrElse Trim(cmbType.Text) = "All" Then
                    ' Here the status is known to be set, because an unset status would have been
                    ' caught by the previous check.
                    If vApprovalId = "" Then
                        adapter.FillByStatus(ds.CCMSEnrolments, cmbStatus.Text)
                        ' Filter captions go in front of any care-type caption, separated by runs
                        ' of spaces.
                        vForText = "Status: " & cmbStatus.Text & "       " & vForText
                        GoTo lbInside
                    End If
                End If

                ' An unset status here means the type is set, since both unset was handled above.
                If Trim(cmbStatus.Text) = "" OrElse Trim(cmbStatus.Text) = "All" Then
                    If vApprovalId = "" Then
                        adapter.FillByType(ds.CCMSEnrolments, cmbType.Text)
                        vForText = "Type: " & cmbType.Text & "       " & vForText
                        GoTo lbInside
                    End If
                End If

                ' At this point an unset type implies a set status and a non-empty approval ID,
                ' because both other cases jumped earlier.
                If Trim(cmbType.Text) = "" OrElse Trim(cmbType.Text) = "All" Then
                    adapter.FillByStatusByApproval(ds.CCMSEnrolments, cmbStatus.Text, vApprovalId)
                    vForText = "Status: " & cmbStatus.Text & "       " & vForText
                    GoTo lbInside
                End If

                ' As above, an unset status here implies a set type and an approval ID.
                If Trim(cmbStatus.Text) = "" OrElse Trim(cmbStatus.Text) = "All" Then
                    adapter.FillByTypeByApproval(ds.CCMSEnrolments, cmbType.Text, vApprovalId)
                    vForText = "Type: " & cmbType.Text & "       " & vForText
                    GoTo lbInside
                End If

                ' Only the case where both type and status are set reaches here, and the approval
                ' ID decides which combined fill runs.
                If vApprovalId = "" Then
                    adapter.FillByTypeAndStatus(ds.CCMSEnrolments, Me.cmbType.Text, Me.cmbStatus.Text)
                    vForText = "Type: " & cmbType.Text & "       Status: " & cmbStatus.Text & "       " & vForText
                Else
                    adapter.FillByTypeAndStatusAndApproval(ds.CCMSEnrolments, Me.cmbType.Text, Me.cmbStatus.Text, vApprovalId)
                    vForText = "Type: " & cmbType.Text & "       Status: " & cmbStatus.Text & "       " & vForText
                End If

            End If

        End Using

' The not-enrolled path and the final type-and-status branch reach this label by falling out of
' the Using block instead of jumping.
lbInside:
        ' Derived columns must be filled before the dataset is bound to the report.
        processEnrollmentssTable(ds.CCMSEnrolments)


        Dim rpt As New crtCCMSEnrolmentsContactDetails
        rpt.SetDataSource(ds)
        ' Formula text is a quoted string literal, so embedded apostrophes are doubled. For
        ' example, St Mary's becomes 'St Mary''s'.
        rpt.DataDefinition.FormulaFields("CenterName").Text = "'" & clsCentreDetails.CentreName.Replace("'", "''") & "'"
        rpt.DataDefinition.FormulaFields("ForType").Text = "'" & vForText.Replace("'", "''") & "'"
        PrintTable(ds.CCMSEnrolments)
        Dim ViewReports As New frmReportsViewer(rpt, "Enrolments Contact Details")
        ' The viewer is shown modeless, so print returns at once.
        ViewReports.Show()

    End Sub

    ''' <summary>
    ''' For OSHC centres, a row is tagged by comparing its CCBApprovalID with the BSC, ASC and VAC
    ''' service IDs in that order. A row that matches none keeps whatever TypeOfCare it was loaded
    ''' with.
    ''' </summary>
    Private Sub processEnrollmentssTable(enrollDataTable As dsCCMSEnrollments.CCMSEnrolmentsDataTable)

        For Each row As dsCCMSEnrollments.CCMSEnrolmentsRow In enrollDataTable
            If clsCentreDetails.CentreType = TypeOfCentre.OSHC AndAlso Not row.IsCCBApprovalIDNull Then
                If row.CCBApprovalID = clsCentreDetails.ServiceCCBApprovalIDBSC Then
                    row.TypeOfCare = "BSC"
                ElseIf row.CCBApprovalID = clsCentreDetails.ServiceCCBApprovalIDASC Then
                    row.TypeOfCare = "ASC"
                ElseIf row.CCBApprovalID = clsCentreDetails.ServiceCCBApprovalIDVAC Then
                    row.TypeOfCare = "VAC"
                End If
            End If
            Try
                ' Typed-row accessors throw when a column is null, so the child name is built
                ' surname first.
                row.ChildFullName = row.Child_Surname & " " & row.Child_FirstName
                row.GuardianFullName = row.Families_GuardiansSurname & " " & row.Families_GuardiansFirstname
            Catch ex As Exception
                MsgBox("An error occurred - Try a File Cleanup", , "Family Name Missing")
            End Try

        Next

    End Sub

    Private Sub chkNotEnrolled_CheckedChanged(sender As Object, e As EventArgs) Handles chkNotEnrolled.CheckedChanged
        Me.cmbType.Enabled = Not chkNotEnrolled.Checked
        Me.cmbStatus.Enabled = Not chkNotEnrolled.Checked
        Me.cmbTypeOfCare.Enabled = Not chkNotEnrolled.Checked
    End Sub
End Class

''' <summary>
''' CreateReport returns a new report document that shares this component's Site.
''' GetCustomizedCacheKey returns Nothing, supplying no custom key. The setters discard their
''' values, so cacheability, logon sharing and timeout stay fixed.
''' </summary>
<Global.System.Drawing.ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedcrtCCMSPaymentsByChild
    Inherits System.ComponentModel.Component
    Implements ICachedReport
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rptDoc As New crtCCMSPaymentsByChild
        rptDoc.Site = Site
        Return rptDoc
    End Function
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Return Nothing
    End Function
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set
        End Set
    End Property
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set
        End Set
    End Property
    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set
        End Set
    End Property
End Class

''' <summary>
''' This class has the same shape as the class above and differs only in the report type it creates.
''' </summary>
<Global.System.Drawing.ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedcrtCCMSPaymentsByClearing
    Inherits System.ComponentModel.Component
    Implements ICachedReport
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rptDoc As New crtCCMSPaymentsByClearing
        rptDoc.Site = Site
        Return rptDoc
    End Function
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Return Nothing
    End Function
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set
        End Set
    End Property
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set
        End Set
    End Property
    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set
        End Set
    End Property
End Class
