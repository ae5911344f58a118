' Runs MySQL statements and stored procedures, and shows their results in Windows Forms controls.
' Every method follows the same path. It puts a new MySqlCommand in the shared oComm field and
' gives it a new connection built from the supplied string. It opens that connection and sets the
' command type and text. Then it either runs the command for its effect or reads the returned rows
' into a ComboBox or ListView by column name. A MySqlException is shown in a message box rather
' than rethrown, and each method closes its connection after the Try block. oComm and oRead are
' Shared, so each call overwrites what the previous call left there.
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
''' <summary>
''' The class mixes Shared methods, called as clsDAC.Name, with instance methods such as oCBOneP1
''' and the P1 and P2 ListView loaders, which need an object of this class. Both kinds write the
''' same Shared fields.
''' </summary>
Public Class clsDAC
    Public Shared cComm As MySqlCommand
    ''' <summary>
    ''' Holds the command built by whichever method ran last. Each method assigns a new MySqlCommand
    ''' here on entry and reads it again after its Try block to close the connection. That final
    ''' Close acts on this call's command only if no other call has replaced it in between.
    ''' </summary>
    Public Shared oComm As MySqlCommand
    Public Shared oConn As MySqlConnection
    ''' <summary>
    ''' oRead keeps the reader returned by ExecuteReader in the filling methods. Because it is
    ''' Shared, each reading call replaces the reader left by the one before.
    ''' </summary>
    Public Shared oRead, oDr As MySqlDataReader
    '
    Public Shared Function ExecuteQuery(ByVal conStr As String,
                                        ByVal ProcName As String,
                                        ByVal ProcType As String) As Boolean
        'ProcType values are SP or TXT
        '
        oComm = New MySqlCommand
        ' Runs ProcName for its side effects only, with no parameters and no rows read back. The
        ' affected-row count that ExecuteNonQuery returns is discarded.
        Try
            With oComm
                ' A fresh connection is made on each call from conStr. It has to be opened before
                ' ExecuteNonQuery, which needs an open connection.
                .Connection = New MySqlConnection(conStr)
                ' Open can itself raise a MySqlException, for example when the server cannot be
                ' reached or the login is refused. The Catch below reports that the same way as a
                ' failed statement.
                .Connection.Open()
                '
                Select Case ProcType
                    ' SP makes ProcName a stored procedure name and TXT makes it literal SQL.
                    ' Under the default Option Compare Binary the match is case sensitive, so "sp"
                    ' or any other value falls through both cases and leaves CommandType as it was
                    ' on the new command.
                    Case "SP"
                        .CommandType = CommandType.StoredProcedure
                    Case "TXT"
                        .CommandType = CommandType.Text
                End Select
                ' ProcName holds either a procedure name or a whole SQL statement, depending on
                ' which case was taken above.
                .CommandText = ProcName
                '    
                .ExecuteNonQuery()
            End With
        Catch slqex As MySqlException
            ' A MySqlException from Open or ExecuteNonQuery is shown to the user as the error
            ' code, a space, then the message. It is not rethrown, so execution carries on to the
            ' Close line below.
            MsgBox(slqex.ErrorCode & " " & slqex.Message)
        End Try
        ' This line runs after the Try whether the statement finished or a MySqlException was
        ' caught, so the opened connection is closed on both paths. An exception of any other type
        ' leaves the method before reaching this line.
        oComm.Connection.Close()
    End Function
    '
    Public Shared Function ExecuteQueryWithParms1(ByVal conStr As String,
                                    ByVal ProcName As String,
                                    ByVal ProcType As String,
                                    ByVal pValueName1 As String,
                                    ByVal pValueName2 As String,
                                    Optional ByVal pValue1 As String = "1",
                                    Optional ByVal pValue2 As String = "1") As Boolean
        'ProcType values are SP or TXT
        'pValueNames are names of parms in sp as .Parameters.Addwithvalue("@PatientID", PatientId) as an example
        '
        oComm = New MySqlCommand
        ' Same flow as ExecuteQuery, but it binds two named values. pValueName1 and pValueName2
        ' are full parameter names such as "@PatientID". pValue1 and pValue2 default to the string
        ' "1" when omitted.
        Try
            With oComm
                .Connection = New MySqlConnection(conStr)
                .Connection.Open()
                '
                Select Case ProcType
                    Case "SP"
                        .CommandType = CommandType.StoredProcedure
                        ' Parameters are attached only in the SP branch. With TXT the names and
                        ' values are never added, so ProcName runs exactly as written.
                        .Parameters.AddWithValue(pValueName1, pValue1)
                        ' The values are String arguments, so AddWithValue binds both as strings.
                        ' For example, pValue2 = "42" goes out as the text "42".
                        .Parameters.AddWithValue(pValueName2, pValue2)
                    Case "TXT"
                        .CommandType = CommandType.Text
                End Select
                ' CommandText is set after the parameters. The order only matters in that
                ' everything must be set before ExecuteNonQuery runs.
                .CommandText = ProcName
                '    
                .ExecuteNonQuery()
            End With
        Catch slqex As MySqlException
            MsgBox(slqex.ErrorCode & " " & slqex.Message)
        End Try
        oComm.Connection.Close()
    End Function
    '
    Public Shared Function ExecuteQueryWithParms(ByVal conStr As String,
                                    ByVal ProcName As String,
                                    ByVal ProcType As String,
                                    ByVal pValueName1 As String,
                                    ByVal pValueName2 As String,
                                    ByVal pValueName3 As String,
                                    ByVal pValueName4 As String,
                                    Optional ByVal pValue1 As String = "1",
                                    Optional ByVal pValue2 As String = "1",
                                    Optional ByVal pValue3 As String = "1",
                                    Optional ByVal pValue4 As String = "1") As Boolean
        'ProcType values are SP or TXT
        'pValueNames are names of parms in sp as .Parameters.Addwithvalue("@PatientID", PatientId) as an example
        '
        oComm = New MySqlCommand
        ' Four-value form of ExecuteQueryWithParms1. Names 1 to 4 pair with values 1 to 4 by
        ' position, and any value not passed is "1". For example, passing only pValue1 = "7" binds
        ' 7, 1, 1, 1.
        Try
            With oComm
                .Connection = New MySqlConnection(conStr)
                .Connection.Open()
                '
                Select Case ProcType
                    Case "SP"
                        .CommandType = CommandType.StoredProcedure
                        ' All four names are required arguments, and the SP branch adds every one
                        ' of them. So the procedure receives four parameters even when the caller
                        ' supplies fewer values.
                        .Parameters.AddWithValue(pValueName1, pValue1)
                        .Parameters.AddWithValue(pValueName2, pValue2)
                        .Parameters.AddWithValue(pValueName3, pValue3)
                        .Parameters.AddWithValue(pValueName4, pValue4)
                    ' As in ExecuteQueryWithParms1, the TXT branch ignores all eight name and
                    ' value arguments.
                    Case "TXT"
                        .CommandType = CommandType.Text
                End Select
                .CommandText = ProcName
                '    
                .ExecuteNonQuery()
            End With
        Catch slqex As MySqlException
            MsgBox(slqex.ErrorCode & " " & slqex.Message)
        End Try
        oComm.Connection.Close()
    End Function
    '
    Public Shared Function oCBOne(ByVal cb As ComboBox,
                           ByVal ProcName As String,
                           ByVal ProcType As String,
                           ByVal ReturnVal As String,
                           ByVal conStr As String) As Boolean
        'ProcType values are SP or TXT
        '
        oComm = New MySqlCommand
        ' Fills a ComboBox with one column, ReturnVal, from each row that ProcName returns.
        ' Existing items are not cleared, so calling it twice on the same box lists each row
        ' twice.
        Try
            With oComm
                .Connection = New MySqlConnection(conStr)
                ' No parameters are added in this method, so the procedure or SQL text must run
                ' without inputs.
                .Connection.Open()
                '
                Select Case ProcType
                    Case "SP"
                        .CommandType = CommandType.StoredProcedure
                    Case "TXT"
                        .CommandType = CommandType.Text
                End Select
                .CommandText = ProcName
                '    
                oRead = .ExecuteReader
                '
            End With
            ' Read advances one row per pass and returns False after the last row, so an empty
            ' result adds nothing. DBNull.ToString gives an empty string, so a NULL value is added
            ' as a blank item.
            Do While oRead.Read()
                ' ReturnVal is looked up by name in the current row, so it must match a column or
                ' alias in ProcName's result. For example, "LastName" matches SELECT LastName FROM
                ' a table.
                cb.Items.Add(oRead(ReturnVal).ToString)
            Loop
        Catch slqex As MySqlException
            MsgBox(slqex.ErrorCode & " " & slqex.Message)
        End Try
        ' The rows have already been copied into cb.Items before the connection is closed. If a
        ' MySqlException stopped the loop partway, the items added before it stay in the box.
        oComm.Connection.Close()
    End Function
    '
    Public Function oCBOneP1(ByVal cb As ComboBox,
                           ByVal ProcName As String,
                           ByVal pVal As String, 'source of parameter
                           ByVal ReturnVal As String,
                           ByVal conStr As String) As Boolean
        'One parameter
        '
        oComm = New MySqlCommand
        ' Instance version of oCBOne that always runs ProcName as a stored procedure with one
        ' argument. pVal is bound under the fixed name "@P1", so the procedure's parameter must be
        ' named P1 to receive it.
        Try
            With oComm
                .Connection = New MySqlConnection(conStr)
                .Connection.Open()
                ' There is no ProcType argument here: CommandType is fixed to StoredProcedure, so
                ' literal SQL cannot be passed through this method.
                .CommandType = CommandType.StoredProcedure
                '
                .Parameters.AddWithValue("@P1", pVal)
                '
                .CommandText = ProcName
                '    
                oRead = .ExecuteReader
                '
            End With
            ' Like oCBOne, this appends to whatever the ComboBox already holds rather than
            ' replacing it.
            Do While oRead.Read()
                cb.Items.Add(oRead(ReturnVal).ToString)
            Loop
        Catch slqex As MySqlException
            MsgBox(slqex.ErrorCode & " " & slqex.Message)
        End Try
        oComm.Connection.Close()
    End Function
    '
    Public Function oLVTwo(ByVal lv As ListView,
                           ByVal ProcName As String,
                           ByVal rv01 As String, 'return variables
                           ByVal rv02 As String,
                           ByVal conStr As String) As Boolean
        'NO parameters
        '
        oComm = New MySqlCommand
        ' Instance method that loads a two-column ListView from a stored procedure with no
        ' parameters. rv01 becomes each item's text and rv02 its first subitem.
        Try
            With oComm
                .Connection = New MySqlConnection(conStr)
                .Connection.Open()
                ' Further down, the list is cleared only after ExecuteReader succeeds. So if Open
                ' or the procedure raises a MySqlException, the control keeps its previous rows.
                .CommandType = CommandType.StoredProcedure
                '
                .CommandText = ProcName
                '    
                oRead = .ExecuteReader
                '
                lv.Items.Clear()
            End With
            '
            Do While oRead.Read()
                ' ListViewItem(text) fills column 0, and SubItems.Add fills columns 1, 2 and so on
                ' in call order. For example, a row where rv01's column holds 3 and rv02's holds
                ' "Ann" shows as 3 | Ann.
                Dim li As New ListViewItem(oRead(rv01).ToString)
                li.SubItems.Add(oRead(rv02).ToString)
                '
                lv.Items.Add(li)
            Loop
        Catch slqex As MySqlException
            MsgBox(slqex.ErrorCode & " " & slqex.Message)
        End Try
        ' The list was emptied before the loop, so if a read error stops it midway, only the rows
        ' added so far remain.
        oComm.Connection.Close()
    End Function
    '
    Public Shared Function oLVThree(ByVal lv As ListView,
                       ByVal ProcName As String,
                       ByVal ProcType As String,
                       ByVal rv01 As String, 'return values
                       ByVal rv02 As String,
                       ByVal rv03 As String,
                       ByVal conStr As String) As Boolean
        'ProcType values are SP or TXT
        'NO Parameters
        '
        oComm = New MySqlCommand
        ' Shared three-column ListView loader that accepts SP or TXT. rv01 to rv03 name the result
        ' columns that go into column 0 and subitems 1 and 2.
        Try
            With oComm
                .Connection = New MySqlConnection(conStr)
                .Connection.Open()
                '
                Select Case ProcType
                    Case "SP"
                        .CommandType = CommandType.StoredProcedure
                    Case "TXT"
                        .CommandType = CommandType.Text
                End Select
                .CommandText = ProcName
                '    
                oRead = .ExecuteReader
                '
            End With
            ' The clear comes after the reader is open, so a failed query leaves the old rows on
            ' screen. A query that returns no rows leaves the list empty.
            lv.Items.Clear()
            Do While oRead.Read()
                Dim li As New ListViewItem(oRead(rv01).ToString)
                li.SubItems.Add(oRead(rv02).ToString)
                ' A NULL in any named column shows as an empty cell, because DBNull converts to an
                ' empty string.
                li.SubItems.Add(oRead(rv03).ToString)
                '
                lv.Items.Add(li)
            Loop
        Catch slqex As MySqlException
            MsgBox(slqex.ErrorCode & " " & slqex.Message)
        End Try
        oComm.Connection.Close()
    End Function
    '
    Public Function oLVThreeP1(ByVal lv As ListView,
                       ByVal ProcName As String,
                       ByVal ProcType As String,
                       ByVal pVal As String, 'source of parameter
                       ByVal rv01 As String, 'return values
                       ByVal rv02 As String,
                       ByVal rv03 As String,
                       ByVal conStr As String) As Boolean
        'One parameter
        '
        oComm = New MySqlCommand
        ' This method takes ProcType but never reads it. The command is always a stored procedure
        ' with pVal bound to "@P1", and three named columns fill each row.
        Try
            With oComm
                .Connection = New MySqlConnection(conStr)
                .Connection.Open()
                .CommandType = CommandType.StoredProcedure
                '
                .Parameters.AddWithValue("@P1", pVal)
                '
                .CommandText = ProcName
                '    
                oRead = .ExecuteReader
                '
                lv.Items.Clear()
            End With
            '
            Do While oRead.Read()
                ' Each loop pass builds one row from the current reader row. Rows appear in the
                ' order ProcName returns them; nothing here sorts them.
                Dim li As New ListViewItem(oRead(rv01).ToString)
                li.SubItems.Add(oRead(rv02).ToString)
                li.SubItems.Add(oRead(rv03).ToString)
                '
                lv.Items.Add(li)
            Loop
        Catch slqex As MySqlException
            MsgBox(slqex.ErrorCode & " " & slqex.Message)
        End Try
        oComm.Connection.Close()
    End Function
    '
    Public Shared Function oLVFour(ByVal lv As ListView,
                          ByVal ProcName As String,
                          ByVal ProcType As String,
                          ByVal rv01 As String,
                          ByVal rv02 As String,
                          ByVal rv03 As String,
                          ByVal rv04 As String,
                          ByVal conStr As String) As Boolean
        'ProcType values are SP or TXT
        'NO parameters
        '
        oComm = New MySqlCommand
        ' Shared four-column form of oLVThree that adds rv04 as a third subitem. SP or TXT selects
        ' the command type.
        Try
            With oComm
                .Connection = New MySqlConnection(conStr)
                .Connection.Open()
                '
                Select Case ProcType
                    Case "SP"
                        .CommandType = CommandType.StoredProcedure
                    Case "TXT"
                        .CommandType = CommandType.Text
                End Select
                .CommandText = ProcName
                '    
                oRead = .ExecuteReader
                '
            End With
            ' Only Items is cleared; the column headers stay as they are. In Details view a
            ' subitem shows only if the ListView has a column for it, so four columns are needed
            ' to see every value.
            lv.Items.Clear()
            Do While oRead.Read()
                Dim li As New ListViewItem(oRead(rv01).ToString)
                li.SubItems.Add(oRead(rv02).ToString)
                li.SubItems.Add(oRead(rv03).ToString)
                li.SubItems.Add(oRead(rv04).ToString)
                '
                lv.Items.Add(li)
            Loop
        Catch slqex As MySqlException
            MsgBox(slqex.ErrorCode & " " & slqex.Message)
        End Try
        oComm.Connection.Close()
    End Function
    '
    Public Shared Function oLVFive(ByVal lv As ListView,
                       ByVal ProcName As String,
                       ByVal ProcType As String,
                       ByVal rv01 As String, 'return values
                       ByVal rv02 As String,
                       ByVal rv03 As String,
                       ByVal rv04 As String,
                       ByVal rv05 As String,
                       ByVal conStr As String) As Boolean
        'ProcType values are SP or TXT
        'NO Parameters
        '
        oComm = New MySqlCommand
        ' Shared five-column loader with the same SP/TXT switch. It sends no parameters and reads
        ' the five rv names from each row in order.
        Try
            With oComm
                .Connection = New MySqlConnection(conStr)
                .Connection.Open()
                '
                Select Case ProcType
                    Case "SP"
                        .CommandType = CommandType.StoredProcedure
                    Case "TXT"
                        .CommandType = CommandType.Text
                End Select
                .CommandText = ProcName
                '    
                oRead = .ExecuteReader
                '
            End With
            lv.Items.Clear()
            Do While oRead.Read()
                Dim li As New ListViewItem(oRead(rv01).ToString)
                li.SubItems.Add(oRead(rv02).ToString)
                li.SubItems.Add(oRead(rv03).ToString)
                li.SubItems.Add(oRead(rv04).ToString)
                li.SubItems.Add(oRead(rv05).ToString)
                '
                lv.Items.Add(li)
            Loop
        Catch slqex As MySqlException
            MsgBox(slqex.ErrorCode & " " & slqex.Message)
        End Try
        oComm.Connection.Close()
    End Function
    '
    Public Function oLVFiveP1(ByVal lv As ListView,
                       ByVal ProcName As String,
                       ByVal pVal As String,
                       ByVal rv01 As String, 'return values
                       ByVal rv02 As String,
                       ByVal rv03 As String,
                       ByVal rv04 As String,
                       ByVal rv05 As String,
                       ByVal conStr As String) As Boolean
        'One parameter
        '
        oComm = New MySqlCommand
        ' Five-column instance loader for a stored procedure that takes one argument. It has no
        ' ProcType and binds pVal to "@P1".
        Try
            With oComm
                .Connection = New MySqlConnection(conStr)
                .Connection.Open()
                .CommandType = CommandType.StoredProcedure
                '
                .Parameters.AddWithValue("@P1", pVal)
                '
                .CommandText = ProcName
                '    
                oRead = .ExecuteReader
                '
                lv.Items.Clear()
            End With
            '
            Do While oRead.Read()
                ' The order of the rv arguments, not the order of columns in the result, sets the
                ' layout. For example, if rv01 names the result's last column, that column becomes
                ' the first cell.
                Dim li As New ListViewItem(oRead(rv01).ToString)
                li.SubItems.Add(oRead(rv02).ToString)
                li.SubItems.Add(oRead(rv03).ToString)
                li.SubItems.Add(oRead(rv04).ToString)
                li.SubItems.Add(oRead(rv05).ToString)
                '
                lv.Items.Add(li)
            Loop
        Catch slqex As MySqlException
            MsgBox(slqex.ErrorCode & " " & slqex.Message)
        End Try
        oComm.Connection.Close()
    End Function
    '
    Public Shared Function oLVSix(ByVal lv As ListView,
                     ByVal ProcName As String,
                     ByVal ProcType As String,
                     ByVal rv01 As String, 'return variables
                     ByVal rv02 As String,
                     ByVal rv03 As String,
                     ByVal rv04 As String,
                     ByVal rv05 As String,
                     ByVal rv06 As String,
                     ByVal rv07 As String,
                     ByVal conStr As String) As Boolean
        'ProcType values are SP or TXT
        'NO parameters
        '
        oComm = New MySqlCommand
        ' Reads seven column names, rv01 to rv07, into each row as item text plus six subitems.
        ' ProcType chooses between SP and TXT, and no parameters are sent.
        Try
            With oComm
                .Connection = New MySqlConnection(conStr)
                .Connection.Open()
                '
                Select Case ProcType
                    Case "SP"
                        .CommandType = CommandType.StoredProcedure
                    Case "TXT"
                        .CommandType = CommandType.Text
                End Select
                .CommandText = ProcName
                '    
                oRead = .ExecuteReader
                '
            End With
            lv.Items.Clear()
            Do While oRead.Read()
                ' The loop repeats until Read returns False, so every row of the result becomes
                ' one ListView item.
                Dim li As New ListViewItem(oRead(rv01).ToString)
                li.SubItems.Add(oRead(rv02).ToString)
                li.SubItems.Add(oRead(rv03).ToString)
                li.SubItems.Add(oRead(rv04).ToString)
                li.SubItems.Add(oRead(rv05).ToString)
                li.SubItems.Add(oRead(rv06).ToString)
                li.SubItems.Add(oRead(rv07).ToString)
                '
                lv.Items.Add(li)
            Loop
        Catch slqex As MySqlException
            MsgBox(slqex.ErrorCode & " " & slqex.Message)
        End Try
        oComm.Connection.Close()
    End Function
    '
    Public Function oLVSixP1(ByVal lv As ListView,
                     ByVal ProcName As String,
                     ByVal pVal As String,
                     ByVal rv01 As String, 'return variables
                     ByVal rv02 As String,
                     ByVal rv03 As String,
                     ByVal rv04 As String,
                     ByVal rv05 As String,
                     ByVal rv06 As String,
                     ByVal conStr As String) As Boolean
        'One parameter
        '
        oComm = New MySqlCommand
        ' Instance loader with one "@P1" argument and six column names, rv01 to rv06, giving item
        ' text plus five subitems.
        Try
            With oComm
                .Connection = New MySqlConnection(conStr)
                .Connection.Open()
                .CommandType = CommandType.StoredProcedure
                '
                .Parameters.AddWithValue("@P1", pVal)
                '
                .CommandText = ProcName
                '    
                oRead = .ExecuteReader
                '
            End With
            ' The clear happens after the reader has opened, as in the Shared loaders, so a
            ' failure in Open or ExecuteReader keeps the earlier rows.
            lv.Items.Clear()
            Do While oRead.Read()
                Dim li As New ListViewItem(oRead(rv01).ToString)
                li.SubItems.Add(oRead(rv02).ToString)
                li.SubItems.Add(oRead(rv03).ToString)
                li.SubItems.Add(oRead(rv04).ToString)
                li.SubItems.Add(oRead(rv05).ToString)
                li.SubItems.Add(oRead(rv06).ToString)
                '
                lv.Items.Add(li)
            Loop
        Catch slqex As MySqlException
            MsgBox(slqex.ErrorCode & " " & slqex.Message)
        End Try
        oComm.Connection.Close()
    End Function
    '
    Public Function oLVSeven(ByVal lv As ListView,
                         ByVal ProcName As String,
                         ByVal rv01 As String, 'return variables
                         ByVal rv02 As String,
                         ByVal rv03 As String,
                         ByVal rv04 As String,
                         ByVal rv05 As String,
                         ByVal rv06 As String,
                         ByVal rv07 As String,
                         ByVal conStr As String) As Boolean
        'NO parameters
        '
        oComm = New MySqlCommand
        ' Parameterless stored-procedure loader for seven columns. Unlike oLVSix it takes no
        ' ProcType and is an instance method.
        Try
            With oComm
                .Connection = New MySqlConnection(conStr)
                .Connection.Open()
                .CommandType = CommandType.StoredProcedure
                '
                .CommandText = ProcName
                '    
                oRead = .ExecuteReader
                '
                lv.Items.Clear()
            End With
            '
            Do While oRead.Read()
                ' Any column name that ProcName's result lacks makes the reader lookup fail on the
                ' first row, before anything is added.
                Dim li As New ListViewItem(oRead(rv01).ToString)
                li.SubItems.Add(oRead(rv02).ToString)
                li.SubItems.Add(oRead(rv03).ToString)
                li.SubItems.Add(oRead(rv04).ToString)
                li.SubItems.Add(oRead(rv05).ToString)
                li.SubItems.Add(oRead(rv06).ToString)
                li.SubItems.Add(oRead(rv07).ToString)
                '
                lv.Items.Add(li)
            Loop
        Catch slqex As MySqlException
            MsgBox(slqex.ErrorCode & " " & slqex.Message)
        End Try
        oComm.Connection.Close()
    End Function
    '
    Public Function oLVSevenP1(ByVal lv As ListView,
                     ByVal ProcName As String,
                     ByVal pVal As String,
                     ByVal rv01 As String, 'return variables
                     ByVal rv02 As String,
                     ByVal rv03 As String,
                     ByVal rv04 As String,
                     ByVal rv05 As String,
                     ByVal rv06 As String,
                     ByVal rv07 As String,
                     ByVal conStr As String) As Boolean
        'One parameter
        '
        oComm = New MySqlCommand
        ' Seven-column form with pVal bound to "@P1". As in the other P1 methods, the argument is
        ' sent as a string.
        Try
            With oComm
                .Connection = New MySqlConnection(conStr)
                .Connection.Open()
                .CommandType = CommandType.StoredProcedure
                '
                .Parameters.AddWithValue("@P1", pVal)
                '
                .CommandText = ProcName
                '    
                oRead = .ExecuteReader
                '
            End With
            lv.Items.Clear()
            Do While oRead.Read()
                Dim li As New ListViewItem(oRead(rv01).ToString)
                li.SubItems.Add(oRead(rv02).ToString)
                li.SubItems.Add(oRead(rv03).ToString)
                li.SubItems.Add(oRead(rv04).ToString)
                li.SubItems.Add(oRead(rv05).ToString)
                li.SubItems.Add(oRead(rv06).ToString)
                li.SubItems.Add(oRead(rv07).ToString)
                '
                lv.Items.Add(li)
            Loop
        Catch slqex As MySqlException
            MsgBox(slqex.ErrorCode & " " & slqex.Message)
        End Try
        oComm.Connection.Close()
    End Function
    '
    Public Function oLVNineP1(ByVal lv As ListView,
                     ByVal ProcName As String,
                     ByVal pVal As String,
                     ByVal rv01 As String, 'return variables
                     ByVal rv02 As String,
                     ByVal rv03 As String,
                     ByVal rv04 As String,
                     ByVal rv05 As String,
                     ByVal rv06 As String,
                     ByVal rv07 As String,
                     ByVal rv08 As String,
                     ByVal rv09 As String,
                     ByVal conStr As String) As Boolean
        'One parameter
        '
        oComm = New MySqlCommand
        ' Nine-column instance loader for a stored procedure with one argument bound to "@P1".
        Try
            With oComm
                .Connection = New MySqlConnection(conStr)
                .Connection.Open()
                .CommandType = CommandType.StoredProcedure
                '
                .Parameters.AddWithValue("@P1", pVal)
                '
                .CommandText = ProcName
                '    
                oRead = .ExecuteReader
                '
            End With
            lv.Items.Clear()
            Do While oRead.Read()
                ' Each row costs nine lookups by column name on the reader, one per cell.
                Dim li As New ListViewItem(oRead(rv01).ToString)
                li.SubItems.Add(oRead(rv02).ToString)
                li.SubItems.Add(oRead(rv03).ToString)
                li.SubItems.Add(oRead(rv04).ToString)
                li.SubItems.Add(oRead(rv05).ToString)
                li.SubItems.Add(oRead(rv06).ToString)
                li.SubItems.Add(oRead(rv07).ToString)
                li.SubItems.Add(oRead(rv08).ToString)
                li.SubItems.Add(oRead(rv09).ToString)
                '
                lv.Items.Add(li)
            Loop
        Catch slqex As MySqlException
            MsgBox(slqex.ErrorCode & " " & slqex.Message)
        End Try
        oComm.Connection.Close()
    End Function
    '
    Public Function oLVNineP2(ByVal lv As ListView,
                     ByVal ProcName As String,
                     ByVal pVal1 As String,
                     ByVal pVal2 As String,
                     ByVal rv01 As String, 'return variables
                     ByVal rv02 As String,
                     ByVal rv03 As String,
                     ByVal rv04 As String,
                     ByVal rv05 As String,
                     ByVal rv06 As String,
                     ByVal rv07 As String,
                     ByVal rv08 As String,
                     ByVal rv09 As String,
                     ByVal conStr As String) As Boolean
        'Two parameters
        '
        oComm = New MySqlCommand
        ' Binds two arguments, pVal1 to "@P1" and pVal2 to "@P2", so the stored procedure must
        ' declare parameters with those names.
        Try
            With oComm
                .Connection = New MySqlConnection(conStr)
                .Connection.Open()
                .CommandType = CommandType.StoredProcedure
                '
                .Parameters.AddWithValue("@P1", pVal1)
                ' A procedure that declares only one parameter cannot be called through this
                ' method, because both names are always added.
                .Parameters.AddWithValue("@P2", pVal2)
                '
                .CommandText = ProcName
                '    
                oRead = .ExecuteReader
                '
            End With
            lv.Items.Clear()
            Do While oRead.Read()
                Dim li As New ListViewItem(oRead(rv01).ToString)
                li.SubItems.Add(oRead(rv02).ToString)
                li.SubItems.Add(oRead(rv03).ToString)
                li.SubItems.Add(oRead(rv04).ToString)
                li.SubItems.Add(oRead(rv05).ToString)
                li.SubItems.Add(oRead(rv06).ToString)
                li.SubItems.Add(oRead(rv07).ToString)
                li.SubItems.Add(oRead(rv08).ToString)
                li.SubItems.Add(oRead(rv09).ToString)
                '
                lv.Items.Add(li)
            Loop
        Catch slqex As MySqlException
            MsgBox(slqex.ErrorCode & " " & slqex.Message)
        End Try
        oComm.Connection.Close()
    End Function
    '
    Public Shared Function oLVTen(ByVal lv As ListView,
                       ByVal ProcName As String,
                       ByVal ProcType As String,
                       ByVal rv01 As String,
                       ByVal rv02 As String,
                       ByVal rv03 As String,
                       ByVal rv04 As String,
                       ByVal rv05 As String,
                       ByVal rv06 As String,
                       ByVal rv07 As String,
                       ByVal rv08 As String,
                       ByVal rv09 As String,
                       ByVal rv10 As String,
                       ByVal conStr As String) As Boolean
        'ProcType values are SP or TXT
        'NO parameters
        '
        oComm = New MySqlCommand
        ' Shared ten-column loader with the SP/TXT switch and no parameters. With TXT, ProcName
        ' can be a SELECT whose column names or aliases match rv01 to rv10.
        Try
            With oComm
                .Connection = New MySqlConnection(conStr)
                .Connection.Open()
                '
                Select Case ProcType
                    Case "SP"
                        .CommandType = CommandType.StoredProcedure
                    Case "TXT"
                        .CommandType = CommandType.Text
                End Select
                .CommandText = ProcName
                '    
                oRead = .ExecuteReader
                '
            End With
            ' Each successful call replaces the list's contents rather than merging with them.
            lv.Items.Clear()
            Do While oRead.Read()
                Dim li As New ListViewItem(oRead(rv01).ToString)
                li.SubItems.Add(oRead(rv02).ToString)
                li.SubItems.Add(oRead(rv03).ToString)
                li.SubItems.Add(oRead(rv04).ToString)
                li.SubItems.Add(oRead(rv05).ToString)
                li.SubItems.Add(oRead(rv06).ToString)
                li.SubItems.Add(oRead(rv07).ToString)
                li.SubItems.Add(oRead(rv08).ToString)
                li.SubItems.Add(oRead(rv09).ToString)
                li.SubItems.Add(oRead(rv10).ToString)
                '
                lv.Items.Add(li)
            Loop
        Catch slqex As MySqlException
            MsgBox(slqex.ErrorCode & " " & slqex.Message)
        End Try
        oComm.Connection.Close()
    End Function
    ''' <summary>
    ''' Eleven-column version of oLVTen; rv11 becomes the tenth subitem.
    ''' </summary>
    Public Shared Function oLVEleven(ByVal lv As ListView,
                   ByVal ProcName As String,
                   ByVal ProcType As String,
                   ByVal rv01 As String,
                   ByVal rv02 As String,
                   ByVal rv03 As String,
                   ByVal rv04 As String,
                   ByVal rv05 As String,
                   ByVal rv06 As String,
                   ByVal rv07 As String,
                   ByVal rv08 As String,
                   ByVal rv09 As String,
                   ByVal rv10 As String,
                   ByVal rv11 As String,
                   ByVal conStr As String) As Boolean
        'ProcType values are SP or TXT
        'NO parameters
        '
        oComm = New MySqlCommand
        Try
            With oComm
                .Connection = New MySqlConnection(conStr)
                .Connection.Open()
                '
                Select Case ProcType
                    Case "SP"
                        .CommandType = CommandType.StoredProcedure
                    Case "TXT"
                        .CommandType = CommandType.Text
                End Select
                .CommandText = ProcName
                '    
                oRead = .ExecuteReader
                '
            End With
            ' Clearing after ExecuteReader keeps the old rows visible if the command fails before
            ' any row is read.
            lv.Items.Clear()
            Do While oRead.Read()
                Dim li As New ListViewItem(oRead(rv01).ToString)
                li.SubItems.Add(oRead(rv02).ToString)
                li.SubItems.Add(oRead(rv03).ToString)
                li.SubItems.Add(oRead(rv04).ToString)
                li.SubItems.Add(oRead(rv05).ToString)
                li.SubItems.Add(oRead(rv06).ToString)
                li.SubItems.Add(oRead(rv07).ToString)
                li.SubItems.Add(oRead(rv08).ToString)
                li.SubItems.Add(oRead(rv09).ToString)
                li.SubItems.Add(oRead(rv10).ToString)
                li.SubItems.Add(oRead(rv11).ToString)
                '
                lv.Items.Add(li)
            Loop
        Catch slqex As MySqlException
            MsgBox(slqex.ErrorCode & " " & slqex.Message)
        End Try
        oComm.Connection.Close()
    End Function
    '
    Public Shared Function oLVTwelve(ByVal lv As ListView,
                   ByVal ProcName As String,
                   ByVal ProcType As String,
                   ByVal rv01 As String,
                   ByVal rv02 As String,
                   ByVal rv03 As String,
                   ByVal rv04 As String,
                   ByVal rv05 As String,
                   ByVal rv06 As String,
                   ByVal rv07 As String,
                   ByVal rv08 As String,
                   ByVal rv09 As String,
                   ByVal rv10 As String,
                   ByVal rv11 As String,
                   ByVal rv12 As String,
                   ByVal conStr As String) As Boolean
        'ProcType values are SP or TXT
        'NO parameters
        '
        oComm = New MySqlCommand
        ' Twelve columns with the same flow: open the connection, choose the type, execute, clear
        ' the list, then add one item per row.
        Try
            With oComm
                .Connection = New MySqlConnection(conStr)
                .Connection.Open()
                '
                Select Case ProcType
                    Case "SP"
                        .CommandType = CommandType.StoredProcedure
                    Case "TXT"
                        .CommandType = CommandType.Text
                End Select
                .CommandText = ProcName
                '    
                oRead = .ExecuteReader
                '
            End With
            lv.Items.Clear()
            Do While oRead.Read()
                Dim li As New ListViewItem(oRead(rv01).ToString)
                li.SubItems.Add(oRead(rv02).ToString)
                li.SubItems.Add(oRead(rv03).ToString)
                li.SubItems.Add(oRead(rv04).ToString)
                li.SubItems.Add(oRead(rv05).ToString)
                li.SubItems.Add(oRead(rv06).ToString)
                li.SubItems.Add(oRead(rv07).ToString)
                li.SubItems.Add(oRead(rv08).ToString)
                li.SubItems.Add(oRead(rv09).ToString)
                li.SubItems.Add(oRead(rv10).ToString)
                li.SubItems.Add(oRead(rv11).ToString)
                li.SubItems.Add(oRead(rv12).ToString)
                '
                lv.Items.Add(li)
            Loop
        Catch slqex As MySqlException
            MsgBox(slqex.ErrorCode & " " & slqex.Message)
        End Try
        oComm.Connection.Close()
    End Function
    ''' <summary>
    ''' Thirteen-column Shared loader. The same column name may be passed in two rv slots, and its
    ''' value then appears in both cells.
    ''' </summary>
    Public Shared Function oLV13(ByVal lv As ListView,
           ByVal ProcName As String,
           ByVal ProcType As String,
           ByVal rv01 As String,
           ByVal rv02 As String,
           ByVal rv03 As String,
           ByVal rv04 As String,
           ByVal rv05 As String,
           ByVal rv06 As String,
           ByVal rv07 As String,
           ByVal rv08 As String,
           ByVal rv09 As String,
           ByVal rv10 As String,
           ByVal rv11 As String,
           ByVal rv12 As String,
           ByVal rv13 As String,
           ByVal conStr As String) As Boolean
        'ProcType values are SP or TXT
        'NO parameters
        '
        oComm = New MySqlCommand
        Try
            With oComm
                .Connection = New MySqlConnection(conStr)
                .Connection.Open()
                '
                Select Case ProcType
                    Case "SP"
                        .CommandType = CommandType.StoredProcedure
                    Case "TXT"
                        .CommandType = CommandType.Text
                End Select
                .CommandText = ProcName
                '    
                oRead = .ExecuteReader
                '
            End With
            lv.Items.Clear()
            Do While oRead.Read()
                Dim li As New ListViewItem(oRead(rv01).ToString)
                li.SubItems.Add(oRead(rv02).ToString)
                li.SubItems.Add(oRead(rv03).ToString)
                li.SubItems.Add(oRead(rv04).ToString)
                li.SubItems.Add(oRead(rv05).ToString)
                li.SubItems.Add(oRead(rv06).ToString)
                li.SubItems.Add(oRead(rv07).ToString)
                li.SubItems.Add(oRead(rv08).ToString)
                li.SubItems.Add(oRead(rv09).ToString)
                li.SubItems.Add(oRead(rv10).ToString)
                li.SubItems.Add(oRead(rv11).ToString)
                li.SubItems.Add(oRead(rv12).ToString)
                li.SubItems.Add(oRead(rv13).ToString)
                '
                lv.Items.Add(li)
            Loop
        Catch slqex As MySqlException
            MsgBox(slqex.ErrorCode & " " & slqex.Message)
        End Try
        oComm.Connection.Close()
    End Function
    ''' <summary>
    ''' Fourteen-column Shared loader, the widest in this class. Each row costs fourteen lookups by
    ''' name on the reader.
    ''' </summary>
    Public Shared Function oLV14(ByVal lv As ListView,
            ByVal ProcName As String,
            ByVal ProcType As String,
            ByVal rv01 As String,
            ByVal rv02 As String,
            ByVal rv03 As String,
            ByVal rv04 As String,
            ByVal rv05 As String,
            ByVal rv06 As String,
            ByVal rv07 As String,
            ByVal rv08 As String,
            ByVal rv09 As String,
            ByVal rv10 As String,
            ByVal rv11 As String,
            ByVal rv12 As String,
            ByVal rv13 As String,
            ByVal rv14 As String,
            ByVal conStr As String) As Boolean
        'ProcType values are SP or TXT
        'NO parameters
        '
        oComm = New MySqlCommand
        Try
            With oComm
                .Connection = New MySqlConnection(conStr)
                .Connection.Open()
                '
                Select Case ProcType
                    Case "SP"
                        .CommandType = CommandType.StoredProcedure
                    Case "TXT"
                        .CommandType = CommandType.Text
                End Select
                .CommandText = ProcName
                '    
                oRead = .ExecuteReader
                '
            End With
            ' Only the item rows are cleared. Fourteen values need fourteen ListView columns to
            ' all be visible in Details view.
            lv.Items.Clear()
            Do While oRead.Read()
                Dim li As New ListViewItem(oRead(rv01).ToString)
                li.SubItems.Add(oRead(rv02).ToString)
                li.SubItems.Add(oRead(rv03).ToString)
                li.SubItems.Add(oRead(rv04).ToString)
                li.SubItems.Add(oRead(rv05).ToString)
                li.SubItems.Add(oRead(rv06).ToString)
                li.SubItems.Add(oRead(rv07).ToString)
                li.SubItems.Add(oRead(rv08).ToString)
                li.SubItems.Add(oRead(rv09).ToString)
                li.SubItems.Add(oRead(rv10).ToString)
                li.SubItems.Add(oRead(rv11).ToString)
                li.SubItems.Add(oRead(rv12).ToString)
                li.SubItems.Add(oRead(rv13).ToString)
                li.SubItems.Add(oRead(rv14).ToString)
                '
                lv.Items.Add(li)
            Loop
        Catch slqex As MySqlException
            MsgBox(slqex.ErrorCode & " " & slqex.Message)
        End Try
        oComm.Connection.Close()
    End Function
End Class
