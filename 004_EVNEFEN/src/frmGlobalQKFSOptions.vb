' Lets the user edit per-child option fields (health care card, care arrangements, benefits, visa
' type) in a grid and write them back to MySQL. OnLoad calls the base first, which raises Load;
' the Load handler fills a fixed table of 26 visa codes and binds it to the grid's dropdown.
' OnLoad then queries the children, binds them, maps the visa column to the code table and hides
' the trailing columns. Save sends the edited rows of dsChildren through a data adapter. The three
' handlers share the form's DataSet and DataTable fields.
Imports System.Data
Imports Microsoft.Office.Interop
Imports MySql.Data.MySqlClient
Public Class frmGlobalQKFSOptions


    ''' <summary>
    ''' Holds dtChildren so the save handler can pass the whole DataSet to the adapter's Update.
    ''' </summary>
    Dim dsChildren As New DataSet
    ''' <summary>
    ''' Assigned in OnLoad from the query result. It is Nothing until then, so the save handler
    ''' depends on OnLoad having run.
    ''' </summary>
    Dim dtChildren As DataTable

    Dim dsVisaCodes As New DataSet
    ''' <summary>
    ''' Created at declaration because the Load handler adds columns and rows to it without creating
    ''' it.
    ''' </summary>
    Dim dtVisaCodes As New DataTable

    Private Sub frmGlobalQKFSOptions_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Names the table before it is added to dsVisaCodes and used as the grid dropdown's
        ' source.
        dtVisaCodes.TableName = "dtVisaCodes"
        dtVisaCodes.Columns.Add("QKFSVisaTypeCode", GetType(String))
        dtVisaCodes.Columns.Add("QKFSVisaName", GetType(String))

        Dim drVisaCode As DataRow

        drVisaCode = dtVisaCodes.NewRow()
        ' Codes are strings numbered "1" to "26" in row order, and they do not follow the subclass
        ' numbers. For example, code "4" is subclass 204 while code "5" is subclass 202. The code,
        ' not the subclass, is the value the grid's visa column holds. Reassigning a code changes
        ' the name shown for every child already stored with it.
        drVisaCode("QKFSVisaTypeCode") = "1" : drVisaCode("QKFSVisaName") = "CLASS_200 Refugee Visa (subclass 200)"
        dtVisaCodes.Rows.Add(drVisaCode)

        drVisaCode = dtVisaCodes.NewRow()
        drVisaCode("QKFSVisaTypeCode") = "2" : drVisaCode("QKFSVisaName") = "CLASS_201 In-country Special Humanitarian Visa (subclass 201)"
        dtVisaCodes.Rows.Add(drVisaCode)

        drVisaCode = dtVisaCodes.NewRow()
        drVisaCode("QKFSVisaTypeCode") = "3" : drVisaCode("QKFSVisaName") = "CLASS_203 Emergency Rescue Visa (subclass 203)"
        dtVisaCodes.Rows.Add(drVisaCode)

        drVisaCode = dtVisaCodes.NewRow()
        drVisaCode("QKFSVisaTypeCode") = "4" : drVisaCode("QKFSVisaName") = "CLASS_204 Woman at Risk Visa (subclass 204)"
        dtVisaCodes.Rows.Add(drVisaCode)

        drVisaCode = dtVisaCodes.NewRow()
        drVisaCode("QKFSVisaTypeCode") = "5" : drVisaCode("QKFSVisaName") = "CLASS_202 Global Special Humanitarian Program Visa (subclass 202)"
        dtVisaCodes.Rows.Add(drVisaCode)

        drVisaCode = dtVisaCodes.NewRow()
        drVisaCode("QKFSVisaTypeCode") = "6" : drVisaCode("QKFSVisaName") = "CLASS_785 Temporary Protection Visa (subclass 785)"
        dtVisaCodes.Rows.Add(drVisaCode)

        drVisaCode = dtVisaCodes.NewRow()
        drVisaCode("QKFSVisaTypeCode") = "7" : drVisaCode("QKFSVisaName") = "CLASS_790 Safe Haven Enterprise Visa (subclass 790)"
        dtVisaCodes.Rows.Add(drVisaCode)

        drVisaCode = dtVisaCodes.NewRow()
        drVisaCode("QKFSVisaTypeCode") = "8" : drVisaCode("QKFSVisaName") = "CLASS_866 Protection Visa (subclass 866)"
        dtVisaCodes.Rows.Add(drVisaCode)

        drVisaCode = dtVisaCodes.NewRow()
        drVisaCode("QKFSVisaTypeCode") = "9" : drVisaCode("QKFSVisaName") = "CLASS_50_1 051 Bridging Visa E (subclasses 050-051)"
        dtVisaCodes.Rows.Add(drVisaCode)

        drVisaCode = dtVisaCodes.NewRow()
        drVisaCode("QKFSVisaTypeCode") = "10" : drVisaCode("QKFSVisaName") = "CLASS_10 Bridging Visa A (BVA) (subclass 010)"
        dtVisaCodes.Rows.Add(drVisaCode)

        drVisaCode = dtVisaCodes.NewRow()
        drVisaCode("QKFSVisaTypeCode") = "11" : drVisaCode("QKFSVisaName") = "CLASS_20 Bridging Visa B (BVB) (subclass 020)"
        dtVisaCodes.Rows.Add(drVisaCode)

        drVisaCode = dtVisaCodes.NewRow()
        drVisaCode("QKFSVisaTypeCode") = "12" : drVisaCode("QKFSVisaName") = "CLASS_30 Bridging Visa C (BVC) (subclass 030)"
        dtVisaCodes.Rows.Add(drVisaCode)

        drVisaCode = dtVisaCodes.NewRow()
        drVisaCode("QKFSVisaTypeCode") = "13" : drVisaCode("QKFSVisaName") = "CLASS_449 Temporary Humanitarian Stay (subclass 449)"
        dtVisaCodes.Rows.Add(drVisaCode)

        drVisaCode = dtVisaCodes.NewRow()
        drVisaCode("QKFSVisaTypeCode") = "14" : drVisaCode("QKFSVisaName") = "CLASS_100 Partner (Migrant) Visa (subclass 100)"
        dtVisaCodes.Rows.Add(drVisaCode)

        drVisaCode = dtVisaCodes.NewRow()
        drVisaCode("QKFSVisaTypeCode") = "15" : drVisaCode("QKFSVisaName") = "CLASS_216 Ahmadi (subclass 216)"
        dtVisaCodes.Rows.Add(drVisaCode)

        drVisaCode = dtVisaCodes.NewRow()
        drVisaCode("QKFSVisaTypeCode") = "16" : drVisaCode("QKFSVisaName") = "CLASS_211 Burmese in Burma (subclass 211)"
        dtVisaCodes.Rows.Add(drVisaCode)

        drVisaCode = dtVisaCodes.NewRow()
        drVisaCode("QKFSVisaTypeCode") = "17" : drVisaCode("QKFSVisaName") = "CLASS_213 Burmese in Thailand (subclass 213)"
        dtVisaCodes.Rows.Add(drVisaCode)

        drVisaCode = dtVisaCodes.NewRow()
        drVisaCode("QKFSVisaTypeCode") = "18" : drVisaCode("QKFSVisaName") = "CLASS_209 Citizens of the Former Yugoslavia (Displaced Persons) (209)"
        dtVisaCodes.Rows.Add(drVisaCode)

        drVisaCode = dtVisaCodes.NewRow()
        drVisaCode("QKFSVisaTypeCode") = "19" : drVisaCode("QKFSVisaName") = "CLASS_448 Kosovar Safe Haven (Temporary) (subclass 448)"
        dtVisaCodes.Rows.Add(drVisaCode)

        drVisaCode = dtVisaCodes.NewRow()
        drVisaCode("QKFSVisaTypeCode") = "20" : drVisaCode("QKFSVisaName") = "CLASS_451 Secondary Movement And Relocation (Temporary) (subclass 451)"
        dtVisaCodes.Rows.Add(drVisaCode)

        drVisaCode = dtVisaCodes.NewRow()
        drVisaCode("QKFSVisaTypeCode") = "21" : drVisaCode("QKFSVisaName") = "CLASS_447 Secondary Movement Offshore Entry (Temporary) (subclass 447)"
        dtVisaCodes.Rows.Add(drVisaCode)

        drVisaCode = dtVisaCodes.NewRow()
        drVisaCode("QKFSVisaTypeCode") = "22" : drVisaCode("QKFSVisaName") = "CLASS_215 Sri-Lankan (Special Assistance) (subclass 215)"
        dtVisaCodes.Rows.Add(drVisaCode)

        drVisaCode = dtVisaCodes.NewRow()
        drVisaCode("QKFSVisaTypeCode") = "23" : drVisaCode("QKFSVisaName") = "CLASS_212 Sudanese (subclass 212)"
        dtVisaCodes.Rows.Add(drVisaCode)

        drVisaCode = dtVisaCodes.NewRow()
        drVisaCode("QKFSVisaTypeCode") = "24" : drVisaCode("QKFSVisaName") = "CLASS_786 Temporary (Humanitarian Concern) (subclass 786)"
        dtVisaCodes.Rows.Add(drVisaCode)

        drVisaCode = dtVisaCodes.NewRow()
        drVisaCode("QKFSVisaTypeCode") = "25" : drVisaCode("QKFSVisaName") = "CLASS_800 Territorial Asylum (Residence) (subclass 800)"
        dtVisaCodes.Rows.Add(drVisaCode)

        drVisaCode = dtVisaCodes.NewRow()
        drVisaCode("QKFSVisaTypeCode") = "26" : drVisaCode("QKFSVisaName") = "CLASS_695 Return Pending (Repealed) (subclass 695)"
        dtVisaCodes.Rows.Add(drVisaCode)

        ' Adding the table here means the Load handler must run only once, because the table can
        ' belong to only one DataSet.
        dsVisaCodes.Tables.Add(dtVisaCodes)
        GridEXQKSFOptions.DropDowns("DropDownVisaCodes").DataSource = dtVisaCodes
        ' The cast is needed because the dropdown is returned as a base type without
        ' AutoSizeColumns. Sizing runs after the rows exist, so the widths fit the visa names.
        CType(GridEXQKSFOptions.DropDowns("DropDownVisaCodes"), Janus.Windows.GridEX.GridEX).AutoSizeColumns()

    End Sub

    ''' <summary>
    ''' The order of steps matters here. MyBase.OnLoad raises Load, so the visa table is filled
    ''' before the code below uses it. If the base call moved after the value-list setup,
    ''' PopulateValueList would get a table with no rows or columns.
    ''' </summary>
    Protected Overrides Sub OnLoad(e As EventArgs)

        MyBase.OnLoad(e)

        ' The subquery lists only children with at least one enrolment row, and a child with
        ' several enrolments appears once. ChildsName joins the names with a space
        ' and skips NULLs: Surname "Smith" with FirstName NULL gives "Smith".
        dtChildren = gblDBConnector.GetDataTable("Select Children.*, concat_ws(' ' ,Surname , FirstName) as ChildsName,
                                                    Children.ChildrenGuid                   ,
                                                    ChildHealthCareCard                     ,
                                                    ChildHealthCareCardStartDate            ,
                                                    QKFSChildAccs                           ,
                                                    QKFSChildFormalProtectionCare           ,
                                                    QKFSChildKinshipCare                    ,
                                                    ChildKinshipCareStartDate               ,
                                                    QKFSChildMultiBirth                     ,
                                                    ChildMultiBirthStartDate                ,
                                                    ChildDeptVeteranAffairsCard             ,
                                                    childDeptVeteranAffairsCardStartDate    ,
                                                    QKFSChildRepeating                      ,
                                                    childFamilyTaxBenefitA                  ,
                                                    childFamilyTaxBenefitB                  ,
                                                    QKFSVisaTypeCode                        ,
                                                    QKFSChildIsRefugeeOrHumanitarianVisaHolder
                                          From      (Select * From Children Where ChildrenGuid In (Select ChildrenGuid From QKFSProgramEnrolments)) As Children
                                          Where     Visible = 1 
                                          Order by   Surname, Firstname")

        ' The table is renamed to "Children" before it joins dsChildren, matching the table name
        ' the save handler's adapter is built for.
        dtChildren.TableName = "Children"
        dsChildren.Tables.Add(dtChildren)
        ' The grid edits dtChildren's rows directly, so their RowState records the changes that
        ' Save later sends.
        GridEXQKSFOptions.DataSource = dtChildren

        ' Repeats the dropdown binding made in the Load handler, now that the grid's own data
        ' source is set.
        GridEXQKSFOptions.DropDowns("DropDownVisaCodes").DataSource = dtVisaCodes
        ' The lost layout showed each column once, with the visa list: the SELECT's copies after
        ' ChildsName (named Name1) stay hidden.
        GridEXQKSFOptions.RootTable.Columns("QKFSVisaTypeCode").ValueList.PopulateValueList(dtVisaCodes.DefaultView, "QKFSVisaTypeCode", "QKFSVisaName")
        ' Children.* comes first, so ChildsName's ordinal equals the number of Children columns.
        ' If Children had 30 columns, ChildsName sits at ordinal 30. The query then lists 16
        ' columns after it, so the loop runs i from 31 to 46 and hides those 16.
        For i = dtChildren.Columns("ChildsName").Ordinal + 1 To dtChildren.Columns.Count - 1
            GridEXQKSFOptions.RootTable.Columns(dtChildren.Columns(i).ColumnName).Visible = False
        Next

    End Sub

    ''' <summary>
    ''' Writes the grid's edits back to the database through the adapter.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click

        Dim mysqlDataAdapter As MySqlDataAdapter = gblDBConnector.GetDataAdapter

        Dim mysqlConnection As MySqlConnection = gblDBConnector.GetDBConnection

        mysqlConnection = gblDBConnector.GetDBConnection()

        Dim commandBuilder As MySqlCommandBuilder
        ' This adapter, built on the connection from the second call, replaces the one fetched at
        ' the top of the method, and only it is used for Update. It is built on "Select * from
        ' Children" and mapped to the "Children" table name given to dtChildren.
        mysqlDataAdapter = gblDBConnector.BuildDataAdapter(mysqlConnection, "Select * from Children", "Children")

        ' Update issues commands only for rows whose RowState is Added, Modified or Deleted, so an
        ' unedited grid sends nothing. With the adapter's default settings, rows are accepted
        ' after a successful update, so a second click does not resend them.
        mysqlDataAdapter.Update(dsChildren)

    End Sub

End Class
