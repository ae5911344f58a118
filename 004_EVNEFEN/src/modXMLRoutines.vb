Imports System.IO
Imports System.Xml
Imports System.Xml.Serialization
Imports System

Module modXMLRoutines
	Function ReadCompanyXMLFile() As Boolean
		Dim x As StreamReader = Nothing
		Dim tempXMLDB As XMLDBNEW
		Try
			' to serialize an instance of our UpperClass
			Dim listSerializer As New XmlSerializer(GetType(XMLDBNEW))
			' to read an XML file into our UpperClass () object
			Try
				x = New StreamReader(gblXMLFileName & ".xml")
				ReadCompanyXMLFile = True
			Catch ex As Exception
				' create the file, save correct class then populate the file
				Dim x1 As New XmlSerializer(GetType(XMLDBNEW))
				' When the file can't be opened, the in-memory settings are written out so the
				' file exists before it is read back.
				Using y As New IO.StreamWriter(gblXMLFileName & ".xml")
					x1.Serialize(y, Vars.gblXMLDB)
				End Using
				x = New StreamReader(gblXMLFileName & ".xml")
				ReadCompanyXMLFile = True
			End Try
			' A file that won't deserialize in the current format throws here and is handed to the
			' legacy reader in the catch.
			tempXMLDB = listSerializer.Deserialize(x)
			' The URL read from the file is always replaced by this fixed one.
			tempXMLDB.FaCSIA_URL = "https://ccms.dss.gov.au/SPInterface/provider.interface"
			' close the reader to free file references
			x.Close()
			x = Nothing
			Vars.gblXMLDB = tempXMLDB
			ReadCompanyXMLFile = True
		Catch ex As Exception
			' The reader must be closed before the legacy reader reopens the same file.
			If x IsNot Nothing Then
				x.Close()
			End If
			' if 1st try fails then try legacy
			ReadCompanyXMLFile = ReadCompanyXMLFileOld()
		End Try
		Return ReadCompanyXMLFile
	End Function
	Function ReadCompanyXMLFileOld() As Boolean
		Dim x As StreamReader = Nothing
		Dim tempXMLDB As XMLDB
		Try
			' to serialize an instance of our UpperClass
			Dim listSerializer As New XmlSerializer(GetType(XMLDB))
			' to read an XML file into our UpperClass () object
			x = New StreamReader(gblXMLFileName & ".xml")
			tempXMLDB = listSerializer.Deserialize(x)
			' read the data from the serialized object
			gblConnectionString = tempXMLDB.MainConnectionString
			gblFaCSIA_URL = tempXMLDB.FaCSIA_URL
			gblSourceSystemCodeType = tempXMLDB.SourceSystemCodeType
			Vars.gblXMLDB = New XMLDBNEW
			If gblConnectionString.IndexOf("Data Source=") >= 0 Then
				' The 12 characters of "Data Source=" are skipped: "Provider=X;Data
				' Source=C:\db.accdb" gives "C:\db.accdb".
				Dim x2 As String = gblConnectionString.Substring(gblConnectionString.IndexOf("Data Source=") + 12)
				If x2.IndexOf(";") >= 0 Then x2 = x2.Substring(0, x2.IndexOf(";"))
				Vars.gblXMLDB.DatabaseLocation = x2
			End If
			Vars.gblXMLDB.DatabaseType = "ACCDB"
			Vars.gblXMLDB.EziPayments_URL = tempXMLDB.EziPayments_URL
			Vars.gblXMLDB.FaCSIA_URL = tempXMLDB.FaCSIA_URL
			Vars.gblXMLDB.SourceSystemCodeType = tempXMLDB.SourceSystemCodeType
			Vars.gblXMLDB.UpdateDate = Now()
			' close the reader to free file references
			x.Close()
			ReadCompanyXMLFileOld = True
			' Rewriting straight away converts the legacy file to the current format, so later
			' reads take the first path.
			WriteCompanyXMLFile()
		Catch ex As Exception
			If x IsNot Nothing Then
				x.Close()
			End If
			ReadCompanyXMLFileOld = False
		End Try
	End Function
	Function WriteCompanyXMLFileOld() As Boolean
		Try
			Dim tempXMLDB As New XMLDB
			tempXMLDB.MainConnectionString = gblConnectionString
			tempXMLDB.FaCSIA_URL = gblFaCSIA_URL
			tempXMLDB.UpdatedBy = Environment.UserName
			tempXMLDB.UpdateDate = Now()
			tempXMLDB.SourceSystemCodeType = gblSourceSystemCodeType
			' create a UpperClass () object and populate and
			' serializa it
			Dim listSerializer As New XmlSerializer(GetType(XMLDB))
			Using y As New StreamWriter(gblXMLFileName & ".xml")
				listSerializer.Serialize(y, tempXMLDB)
			End Using
			' Reading back a file just written in the old format fails the current-format read and
			' routes through the legacy conversion.
			WriteCompanyXMLFileOld = ReadCompanyXMLFile()
		Catch ex As Exception
			MsgBox(ex.Message, , "Error Writting File")
			WriteCompanyXMLFileOld = False
		End Try
	End Function
	Function WriteCompanyXMLFile() As Boolean
		Try
			Dim listSerializer As New XmlSerializer(GetType(XMLDBNEW))
			Using y As New StreamWriter(gblXMLFileName & ".xml")
				listSerializer.Serialize(y, Vars.gblXMLDB)
				' Closing flushes the writer; without it the file may be left incomplete.
			End Using
			WriteCompanyXMLFile = True
		Catch ex As Exception
			MsgBox(ex.Message, , "Error Writting File")
			WriteCompanyXMLFile = False
		End Try
	End Function
	Public Function FindXMLFileName() As String
		FindXMLFileName = "Default Company"
		Try
			' Element 0 is the program path, so a length of 1 means no parameters were given.
			Select Case System.Environment.GetCommandLineArgs.Length
				Case 1 ' no paramaters
					FindXMLFileName = "Default Company"
				Case 2 ' just company
					FindXMLFileName = System.Environment.GetCommandLineArgs(1)
				Case 4 ' All company, username and password
					FindXMLFileName = System.Environment.GetCommandLineArgs(1)
					gblStartup_User = System.Environment.GetCommandLineArgs(2)
					gblStartup_Password = System.Environment.GetCommandLineArgs(3)
				Case Else
					MsgBox("Your Command Line Parameters Contains Invalid Charactors.", , "Check Icon Command Line")
			End Select
		Catch ex As Exception
			MsgBox(ex.Message)
		End Try
	End Function
End Module
