Imports System.IO
Imports System.IO.File
Imports System.Net
Imports System.Xml

''' <summary>
''' Fetches an update list from a server, saves it next to the executable, and uses it to decide
''' which local files are missing or older than the listed ones. The server folder is chosen from
''' the OS version unless the UpdateServer app setting overrides it. Each file that needs updating
''' is stored in the shared UpdateFileList, keyed by its relative path plus name. If that list is
''' not empty, a modal update form is shown. Afterwards, the application named under RunApplication
''' is started and this program exits.
''' </summary>
Module Starter
	Public Const strVersionFileName As String = "UpdateList.xml"		'업데이트 리스트 파일명

	Public strServerFilePath As String									'서버 파일경로


	Public strProjectName As String										'실행 프로젝트명


	Public blnAllUpdate As Boolean										'전체 업데이트 변수


	'자료형 선언
	Public Structure UpFileInfo
		Public Name As String
		Public Type As String
		Public Path As String
		Public Length As Integer
		Public LastWriteTime As String
	End Structure

	Public Const XMLRunApplication As String = "RunApplication"
	Public Const XMLFile As String = "File"
	Public Const XMLFile_Name As String = "Name"
	Public Const XMLFile_Path As String = "Path"
	Public Const XMLFile_Type As String = "Type"
	Public Const XMLFile_Size As String = "Length"
	Public Const XMLFile_Date As String = "LastWriteTime"

	'업데이트 리스트 Hashtable
	Public UpdateFileList As Hashtable


	<STAThread>
	Public Sub Main()

		Dim i As Integer

		Dim blnUpdate As Boolean

		Try

			' Windows XP reports itself as Win32NT version 5.1, so it is sent to its own server
			' folder; every other platform uses the second folder.
			If Environment.OSVersion.Platform.ToString = "Win32NT" And
				Environment.OSVersion.Version.Major = 5 And
				Environment.OSVersion.Version.Minor = 1 Then
				strServerFilePath = "HTTP://update-server.example/autoupdatexp/"
			Else
				strServerFilePath = "HTTP://update-server.example/autoupdatefrom453/"
			End If

			'설정(AutoUpdate.exe.config 의 UpdateServer)에 다른 서버 주소가 있으면 그 주소를 쓴다.
			If Not String.IsNullOrEmpty(System.Configuration.ConfigurationManager.AppSettings("UpdateServer")) Then
				strServerFilePath = System.Configuration.ConfigurationManager.AppSettings("UpdateServer")
			End If

			Dim wc = New WebClient()
			'받지 못하면 WebClient 가 받던 파일을 지우므로, 받은 뒤에 바꿔서 전에 받은 목록을 남긴다.
			wc.DownloadFile(strServerFilePath & strVersionFileName, Path() & strVersionFileName & ".tmp")
			System.IO.File.Copy(Path() & strVersionFileName & ".tmp", Path() & strVersionFileName, True)
			System.IO.File.Delete(Path() & strVersionFileName & ".tmp")

		Catch ex As Exception
			MsgBox(ex.Message, MsgBoxStyle.Exclamation, "서버 연결 및 UpdateList.xml 다운로드 블럭 오류 메시지")
		End Try


		' This flag only records whether a local list exists to compare against.
		If System.IO.File.Exists(Path() & strVersionFileName) Then
			blnAllUpdate = True
		Else
			blnAllUpdate = False
		End If

		If blnAllUpdate Then

			Dim xdocListUp As New XmlDocument
			xdocListUp.Load(Path() & strVersionFileName)

			If xdocListUp.GetElementsByTagName(XMLRunApplication).Count > 0 Then
				strProjectName = xdocListUp.GetElementsByTagName(XMLRunApplication).Item(0).InnerText
			End If

			UpdateFileList = New Hashtable
			UpdateFileList.Clear()

			For i = 0 To xdocListUp.GetElementsByTagName(XMLFile).Count - 1
				Dim uInfo As New UpFileInfo

				uInfo.Name = xdocListUp.GetElementsByTagName(XMLFile).Item(i).Item(XMLFile_Name).InnerText
				uInfo.Path = xdocListUp.GetElementsByTagName(XMLFile).Item(i).Item(XMLFile_Path).InnerText
				uInfo.Type = xdocListUp.GetElementsByTagName(XMLFile).Item(i).Item(XMLFile_Type).InnerText
				uInfo.Length = Integer.Parse(xdocListUp.GetElementsByTagName(XMLFile).Item(i).Item(XMLFile_Size).InnerText)
				uInfo.LastWriteTime = xdocListUp.GetElementsByTagName(XMLFile).Item(i).Item(XMLFile_Date).InnerText

				' The local name is the listed Name up to and including its last dot, followed by
				' the lowercased Type. For example, Path "bin", Name "App.EXE" and Type "EXE" give
				' "bin\App.exe". If the name has no dot, InStrRev returns 0 and only the type
				' remains.
				Dim fInfo As New FileInfo(Path() & SetBackslash(uInfo.Path) & uInfo.Name.ToString.Substring(0, InStrRev(uInfo.Name.ToString, ".")) & uInfo.Type.ToString.ToLower)

				If fInfo.Exists Then
					' Both timestamps are fixed-width digit strings, so a plain string comparison
					' gives chronological order.
					If uInfo.LastWriteTime > Format(fInfo.LastWriteTime, "yyyyMMddHHmmss") Then
						blnUpdate = True
					Else
						blnUpdate = False
					End If
				Else
					blnUpdate = True
				End If

				If blnUpdate Then
					' Hashtable.Add throws if two entries share the same path and name.
					UpdateFileList.Add(SetBackslash(uInfo.Path) & uInfo.Name, uInfo)
				End If
			Next

			If UpdateFileList.Count > 0 Then
				Form_MultiUpdate.ShowDialog()

				If Form_MultiUpdate.DialogResult = DialogResult.Cancel Then
					MsgBox("업드이트를 취소하였습니다.")
				End If
			End If
		End If

		' The application is launched whether or not an update ran, as long as the list named it.
		If Not strProjectName Is Nothing Then

			Dim myProcess As New Process
			myProcess.StartInfo.FileName = Path() & strProjectName
			myProcess.Start()

			Application.Exit()
		End If


	End Sub
	Public Function SetBackslash(strPath As String) As String
		' A blank path yields "", so the file sits directly in the base directory; "bin" becomes
		' "bin\".
		If strPath.Trim() = "" Then
			Return ""
		ElseIf strPath.Substring(strPath.Length - 1, 1).Equals("\") = True Then
			Return strPath
		Else
			Return strPath & "\"
		End If
	End Function

	Public Function Path() As String
		' Every local path in this module is built by appending to this base directory.
		Return AppDomain.CurrentDomain.BaseDirectory
	End Function

End Module
