' Two shared checks report whether any child, chosen by family GUID or by one child GUID, still
' has an active enrolment. The CCMS check reads each child's CCMSEnrolments rows directly. The CCS
' check gets each child's enrolments from clsAccountGenerator, tests them against today, and shows
' the surname of the first active child.
Imports VALLANOR.CCS.Client
Imports MySql.Data.MySqlClient


Public Class clsRubishBinRoutines

    Public Shared Function CheckForChildrenWithActiveCCMSEnrolments(Optional ByVal FamilyGuid As String = "", Optional ByVal ChildGuid As String = "") As Boolean
        Dim ChildrenFound As Boolean = False
        Dim sSQL As String = ""
        If FamilyGuid > "" Then
            sSQL = "Select ID from Children Where FamilyGuid = '" & MySqlHelper.EscapeString(FamilyGuid) & "'"
        End If
        ' When both GUIDs are passed, the child query is assigned last, so it replaces the family
        ' query.
        If ChildGuid > "" Then
            sSQL = "Select ID from Children Where ChildrenGuid = '" & MySqlHelper.EscapeString(ChildGuid) & "'"
        End If
        Using Cn As MySqlConnection = Vars.gblDBConnector.GetDBConnection()

            Dim ChildID As Long = 0
            Cn.Open()
            ' A second connection is needed because the outer reader on Cn stays open while each
            ' child's enrolments are read.
            Using Cn2 As MySqlConnection = Vars.gblDBConnector.GetDBConnection()
            Cn2.Open()

            Dim Dr As MySqlDataReader
            Dim Dr2 As MySqlDataReader
            Dr = Vars.gblDBConnector.GetDataReader(sSQL, Cn)
            Do While Dr.Read
                ChildID = Dr("ID")
                Dr2 = Vars.gblDBConnector.GetDataReader("Select * from CCMSEnrolments Where ChildID = " & ChildID & " Order By StartDate ", Cn2)
                Do While Dr2.Read()
                    If Dr2("Status") <> "Cancelled" Then
                        ' An enrolment counts as open-ended when its end date is empty, the
                        ' minimum date, or before 1900; for example, an EndDate of 1/1/1899 still
                        ' marks the child as active.
                        If Dr2("EndDate") = Nothing OrElse Dr2("EndDate") = Date.MinValue OrElse Dr2("EndDate") < #1/1/1900# Then
                            ChildrenFound = True
                            ' This leaves only the enrolment loop, so the remaining children are
                            ' still read, but ChildrenFound is never reset to False.
                            Exit Do
                        End If
                    End If
                Loop
                Dr2.Close()
            Loop
            End Using

        End Using
        Return ChildrenFound
    End Function

    Public Shared Function CheckForChildrenWithActiveCCSEnrolments(Optional ByVal FamilyGuid As String = "", Optional ByVal ChildGuid As String = "") As Boolean
        Dim ChildrenFound As Boolean = False
        Dim sSQL As String = ""
        If FamilyGuid > "" Then
            sSQL = "Select ChildrenGuid, Surname from Children Where FamilyGuid = '" & MySqlHelper.EscapeString(FamilyGuid) & "'"
        End If
        If ChildGuid > "" Then
            sSQL = "Select ChildrenGuid, Surname from Children Where ChildrenGuid = '" & MySqlHelper.EscapeString(ChildGuid) & "'"
        End If
        Using Cn As New MySqlConnection(gblConnectionString)

            Cn.Open()

            Dim Dr As MySqlDataReader
            Dr = Vars.gblDBConnector.GetDataReader(sSQL, Cn)
            Do While Dr.Read
                Dim enrolmentList As List(Of clsAccountGenerator.EnrolmentSearchFields) = EVNEFEN.clsAccountGenerator.GetChildEnrolmentsByChildGuid(Guid.Parse(Dr("ChildrenGuid")))
                ' This is overwritten for each child, so the result relies on stopping at the
                ' first True; if no child matches, the last child's False is returned.
                ChildrenFound = enrolmentList.Any(Function(t) t.IsValidForThisDate(Date.Today) AndAlso t.Status <> "CEASED")
                If ChildrenFound Then
                    MsgBox(Dr("Surname"), Title:="Active Enrolment Found")
                    Exit Do
                End If
            Loop

        End Using
        Return ChildrenFound
    End Function
End Class
