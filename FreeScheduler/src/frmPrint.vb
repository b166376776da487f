' Builds a report request for one of five record kinds, chosen by the tab index of tbc1: schedule,
' progress items, daily memo, monthly memo and special days. Each branch turns the selected
' category and optional date range into SQL, sets the shared QUERY_STRING and DATATABLE_NAME, and
' passes them to frmReport.Show with a title, a subtitle and an .rdlc file name. Each category
' combo box starts with an "all" entry at index 0 that means no filter; any other entry is turned
' into its f_코드 by a name lookup in T_Categori. For special days, each row is first reformatted
' into T_PrintTask, which the report then reads.
Option Explicit On
Imports System.Data.OleDb
Public Class frmPrint
  ''' <summary>
  ''' Date passed in by ShowDialog, set only for the "일메모" and "월메모" modes; frmPrint_Load copies it
  ''' into both pickers of the matching tab.
  ''' </summary>
  Dim aDate1 As Date
  ''' <summary>
  ''' Mode string from the caller; frmPrint_Load uses it to choose the starting tab ("일메모" gives 2,
  ''' "월메모" gives 3, "특기" gives 4, anything else 0).
  ''' </summary>
  Dim strGubun As String
  ''' <summary>
  ''' Stores the mode and date, then opens the form modally; the Load handler runs inside that call,
  ''' so both fields must be set before it.
  ''' </summary>
  Overloads Sub ShowDialog(ByVal parent As System.Windows.Forms.IWin32Window, ByVal imgubun As String, ByVal imdate1 As Date)
    Me.strGubun = imgubun

    If strGubun = "일메모" Then
      aDate1 = imdate1
    ElseIf strGubun = "월메모" Then
      aDate1 = imdate1
    End If
    Me.ShowDialog(parent)
  End Sub
  Private Sub btn출력_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn출력.Click
    ' str1 is the report title, str2 the period subtitle, str3 and str4 the lower and upper key
    ' bounds, and str5 the SQL for the T_PrintTask work table.
    Dim str1, str2, str3, str4, str5 As String
    Dim datareader1 As OleDbDataReader = Nothing
    Dim dataread2 As OleDbDataReader = Nothing
    Dim str카테고리 As String = ""

    Try
      '일정
      If tbc1.SelectedIndex = 0 Then
        ' Index 0 is the "카테고리 전체" entry added first in Load, so the query has no category
        ' condition.
        If cmb일정카테고리.SelectedIndex = 0 Then
          str1 = "일정 자료(카테고리 전체)"
          If rbtn일정기간.Checked Then
            ' Zero padding makes the text keys compare in date order; year 987, month 3 and day 5
            ' become "0987" & "03" & "05" = "09870305". Both bounds are inclusive, and if picker 1
            ' is later than picker 2 no rows match.
            str3 = Format(dtp일정1.Value.Year, "0000") & Format(dtp일정1.Value.Month, "00") & Format(dtp일정1.Value.Day, "00")
            str4 = Format(dtp일정2.Value.Year, "0000") & Format(dtp일정2.Value.Month, "00") & Format(dtp일정2.Value.Day, "00")
            ' The subtitle is not padded, so month 3 shows as "3" and not "03".
            str2 = "기간 : " & dtp일정1.Value.Year & "." & dtp일정1.Value.Month & "." & dtp일정1.Value.Day _
                & " ~ " & dtp일정2.Value.Year & "." & dtp일정2.Value.Month & "." & dtp일정2.Value.Day
            QUERY_STRING = "Select * from T_Task where f_년월일 >= '" & str3 & "' and f_년월일 <= '" & str4 & "' and f_삭제여부 = '0' order by f_년월일,f_시분초"
          Else
            str2 = "기간 : 전체"
            QUERY_STRING = "Select * from T_Task where f_삭제여부 = '0' order by f_년월일,f_시분초"
          End If
        Else
          ' Opens the shared connection only if the global flag says it is closed.
          If Db_Open_Plag = False Then DbOpen()
          ' If no category has that name, no row is read, so str카테고리 stays "" and the task query
          ' then filters on an empty code.
          datareader1 = db.ExecuteReader("select f_코드 from T_Categori where f_소속 = '일정' and f_이름 = '" & SqlText(cmb일정카테고리.Text) & "'")
          If datareader1.Read Then str카테고리 = datareader1.Item("f_코드")
          datareader1.Close()
          str1 = "일정 자료(" & cmb일정카테고리.Text & ")"
          If rbtn일정기간.Checked Then
            str3 = Format(dtp일정1.Value.Year, "0000") & Format(dtp일정1.Value.Month, "00") & Format(dtp일정1.Value.Day, "00")
            str4 = Format(dtp일정2.Value.Year, "0000") & Format(dtp일정2.Value.Month, "00") & Format(dtp일정2.Value.Day, "00")
            str2 = "기간 : " & dtp일정1.Value.Year & "." & dtp일정1.Value.Month & "." & dtp일정1.Value.Day _
                & " ~ " & dtp일정2.Value.Year & "." & dtp일정2.Value.Month & "." & dtp일정2.Value.Day
            QUERY_STRING = "Select * from T_Task where f_카테고리 = '" & SqlText(str카테고리) & "'" _
               & " and f_년월일 >= '" & str3 & "' and f_년월일 <= '" & str4 & "' and f_삭제여부 = '0' order by f_년월일, f_시분초"
          Else
            str2 = "기간 : 전체"
            QUERY_STRING = "Select * from T_Task where f_카테고리 = '" & SqlText(str카테고리) & "' and f_삭제여부 = '0' order by f_년월일,f_시분초"
          End If
        End If
        DATATABLE_NAME = "T_Task"
        frmReport.Show(Me, QUERY_STRING, str1, str2, "RptTask.rdlc")
        '추진사항
      ElseIf tbc1.SelectedIndex = 1 Then

        If cmb추진카테고리.SelectedIndex = 0 Then
          str1 = "추진사항(카테고리 전체)"
          If rbtn추진내용순.Checked = True Then
            QUERY_STRING = "Select f_추진내용,f_상태,f_완료 from T_TodoTask where f_삭제여부 = '0' order by f_추진내용"
          Else
            QUERY_STRING = "Select f_추진내용,f_상태,f_완료 from T_TodoTask where f_삭제여부 = '0' order by f_입력일시"
          End If
        Else
          If Db_Open_Plag = False Then DbOpen()
          ' The progress tab looks up its code under f_소속 = '일정', the same category group that
          ' Load uses to fill cmb추진카테고리.
          datareader1 = db.ExecuteReader("select f_코드 from T_Categori where f_소속 = '일정' and f_이름 = '" & SqlText(cmb추진카테고리.Text) & "'")
          If datareader1.Read Then str카테고리 = datareader1.Item("f_코드")
          datareader1.Close()
          str1 = "추진사항(" & cmb추진카테고리.Text & ")"
          If rbtn추진내용순.Checked = True Then
            QUERY_STRING = "Select f_추진내용,f_상태,f_완료 from T_TodoTask where f_카테고리 = '" & SqlText(str카테고리) & "' and f_삭제여부 = '0' order by f_추진내용"
          Else
            QUERY_STRING = "Select f_추진내용,f_상태,f_완료 from T_TodoTask where f_카테고리 = '" & SqlText(str카테고리) & "' and f_삭제여부 = '0' order by f_입력일시"
          End If
        End If
        DATATABLE_NAME = "T_TodoTask"
        ' Progress items have no date range, so the subtitle is empty.
        str2 = ""
        frmReport.Show(Me, QUERY_STRING, str1, str2, "RptTodo.rdlc")
        '일메모
      ElseIf tbc1.SelectedIndex = 2 Then
        If rbtn일메모기간.Checked Then
          str3 = Format(dtp일메모1.Value.Year, "0000") & Format(dtp일메모1.Value.Month, "00") & Format(dtp일메모1.Value.Day, "00")
          str4 = Format(dtp일메모2.Value.Year, "0000") & Format(dtp일메모2.Value.Month, "00") & Format(dtp일메모2.Value.Day, "00")
          str2 = "기간 : " & dtp일메모1.Value.Year & "." & dtp일메모1.Value.Month & "." & dtp일메모1.Value.Day _
          & " ~ " & dtp일메모2.Value.Year & "." & dtp일메모2.Value.Month & "." & dtp일메모2.Value.Day
          QUERY_STRING = "Select f_일메모,f_년월일 from T_Daymemo where f_년월일 >= '" & str3 & "' and f_년월일 <= '" & str4 & "' and f_삭제여부 = '0' order by f_년월일"
        Else
          str2 = "기간 : 전체"
          QUERY_STRING = "Select f_일메모,f_년월일 from T_Daymemo where f_삭제여부 = '0' order by f_년월일"
        End If
        DATATABLE_NAME = "T_Daymemo"
        str1 = "일 메 모"
        frmReport.Show(Me, QUERY_STRING, str1, str2, "RptDaymemo.rdlc")
        '월메모
      ElseIf tbc1.SelectedIndex = 3 Then
        If rbtn월메모기간.Checked Then
          ' Monthly memos use six-character yyyymm keys, so only year and month are compared.
          str3 = Format(dtp월메모1.Value.Year, "0000") & Format(dtp월메모1.Value.Month, "00")
          str4 = Format(dtp월메모2.Value.Year, "0000") & Format(dtp월메모2.Value.Month, "00")
          str2 = "기간 : " & dtp월메모1.Value.Year & "년 " & dtp월메모1.Value.Month & "월" _
           & " ~ " & dtp월메모2.Value.Year & "년 " & dtp월메모2.Value.Month & "월"
          QUERY_STRING = "Select f_월메모,f_년월 from T_Monthmemo where f_년월 >= '" & str3 & "' and f_년월 <= '" & str4 & "' and f_삭제여부 = '0' order by f_년월"
        Else
          str2 = "기간 : 전체"
          QUERY_STRING = "Select f_월메모,f_년월 from T_Monthmemo where f_삭제여부 = '0' order by f_년월"
        End If
        DATATABLE_NAME = "T_Monthmemo"
        str1 = "월 메 모"
        frmReport.Show(Me, QUERY_STRING, str1, str2, "RptMonmemo.rdlc")
        '특기사항
      ElseIf tbc1.SelectedIndex = 4 Then
        Dim str카테고리이름 As String = ""
        If Db_Open_Plag = False Then DbOpen()
        ' T_PrintTask is emptied on every special-days print and rebuilt from T_Holiday, so it
        ' only ever holds the rows of the latest print.
        str5 = "delete from T_PrintTask"
        db.ExecuteNonQuery(str5)

        If cmb특기카테고리.SelectedIndex = 0 Then
          If rbtn제목.Checked = True Then
            datareader1 = db.ExecuteReader("select * from T_Holiday where f_삭제여부 = '0' order by f_특기내용,f_년월일,f_음력")
          Else
            datareader1 = db.ExecuteReader("select * from T_Holiday where f_삭제여부 = '0' order by f_년월일,f_음력")
          End If
        Else
          datareader1 = db.ExecuteReader("select f_코드 from T_Categori where f_소속 = '특기' and f_이름 = '" & SqlText(cmb특기카테고리.Text) & "'")
          If datareader1.Read Then str카테고리 = datareader1.Item("f_코드")
          datareader1.Close()
          If rbtn제목.Checked = True Then
            datareader1 = db.ExecuteReader("select * from T_Holiday where f_카테고리 = '" & SqlText(str카테고리) & "' and f_삭제여부 = '0' order by f_특기내용,f_년월일,f_음력")
          Else
            datareader1 = db.ExecuteReader("select * from T_Holiday where f_카테고리 = '" & SqlText(str카테고리) & "' and f_삭제여부 = '0' order by f_년월일,f_음력")
          End If
        End If

    While datareader1.Read

      ' A second reader from ExecuteReader2 looks up the category name while datareader1 is still
      ' open on the holiday rows; if nothing matches, the name stays empty.
      dataread2 = db.ExecuteReader2("Select f_이름 from T_Categori where f_소속 = '특기' and f_코드 = '" & SqlText(datareader1.Item("f_카테고리")) & "'")
      str카테고리이름 = ""
      If dataread2.Read Then
        str카테고리이름 = dataread2.Item("f_이름")
      End If
      dataread2.Close()
      ' Only f_반복 "0" gives "한해"; any other value gives "매년".
      Dim str반복 As String = IIf(Trim(datareader1.Item("f_반복")) = "0", "한해", "매년")
      Dim str음력 As String
      ' Only "1" adds the "(음)" marker; "0" and any other value add nothing.
      If Trim(datareader1.Item("f_음력")) = "0" Then
        str음력 = ""
      ElseIf Trim(datareader1.Item("f_음력")) = "1" Then
        str음력 = "(음)"
      Else
        str음력 = ""
      End If
      Dim str일정, str이전예고일, str이후예고일, str알람예고일 As String
      Dim str알람일 As String
      ' f_요일 "9" marks a fixed date, shown as yyyy.mm.dd from f_년월일. Otherwise the date is a
      ' weekday rule: month digits 5-6, week order 1-6 and weekday 1-7 (1 = 일요일). With "03", f_주순서
      ' 2 and f_요일 3 the text is " 3월 둘째주 화요일" (Str puts a leading space before positive numbers).
      ' Choose returns Nothing when its index is out of range.
      If Trim(datareader1.Item("f_요일")) = "9" Then
        str일정 = Mid(datareader1.Item("f_년월일"), 1, 4) & "." & Mid(datareader1.Item("f_년월일"), 5, 2) & "." & Mid(datareader1.Item("f_년월일"), 7, 2)
        ' The mm.dd text is written to f_시간, so the report sorts by month and day whatever the
        ' year.
        str알람예고일 = Mid(datareader1.Item("f_년월일"), 5, 2) & "." & Mid(datareader1.Item("f_년월일"), 7, 2)
      Else
        str일정 = Str(Val(Mid(datareader1.Item("f_년월일"), 5, 2))) & "월 " & Choose(Val(datareader1.Item("f_주순서")), "첫째주 ", "둘째주 ", "세째주 ", "네째주 ", "다섯째주 ", "마지막주 ") & Choose(Val(datareader1.Item("f_요일")), "일요일", "월요일", "화요일", "수요일", "목요일", "금요일", "토요일")
        str알람예고일 = Mid(datareader1.Item("f_년월일"), 5, 2) & "." & Mid(datareader1.Item("f_년월일"), 7, 2)
      End If
      str일정 = str일정 & " " & str음력
      ' A value of "0" means no advance notice; 3 gives "3일전".
      str이전예고일 = IIf(Trim(datareader1.Item("f_이전예고일")) = "0", "", Trim(datareader1.Item("f_이전예고일")) & "일전")
      str이후예고일 = IIf(Trim(datareader1.Item("f_이후예고일")) = "0", "", Trim(datareader1.Item("f_이후예고일")) & "일후")
      If Val(datareader1.Item("f_알람예고일")) >= 9999 Then
        str알람일 = ""
      Else
        str알람일 = Trim(datareader1.Item("f_알람예고일"))
      End If

      ' Each value is placed inside a quoted literal; str반복 is always one of two fixed words, and
      ' str일정 and str알람예고일 are built from the row's own fields.
      str5 = "insert into T_PrintTask (f_내용,f_종류,f_일자,f_카테고리,f_예고일,f_시간)" _
             & "values ('" & SqlText(datareader1.Item("f_특기내용")) & "','" & str반복 & "','" _
             & str일정 & "','" & SqlText(str카테고리이름) & "','" & SqlText(str이전예고일) & "','" & str알람예고일 & "')"
      db.ExecuteNonQuery(str5)
    End While
        datareader1.Close()

        ' Closes and reopens the shared connection, so the report's query runs on a new connection
        ' after the inserts.
        If Db_Open_Plag = True Then DbClose()
        If Db_Open_Plag = False Then DbOpen()
        ' The report's order matches the sort choice used when reading T_Holiday: by title, or by
        ' month and day.
        If rbtn제목.Checked = True Then
          QUERY_STRING = "SELECT * FROM T_PrintTask order by f_내용,f_시간"
        Else
          QUERY_STRING = "SELECT * FROM T_PrintTask order by f_시간"
        End If
        DATATABLE_NAME = "T_PrintTask"

        If cmb특기카테고리.SelectedIndex = 0 Then
          str1 = "특기사항(종류 전체)"
        Else
          str1 = "특기사항(" & cmb특기카테고리.Text & ")"
        End If
        str2 = ""

        frmReport.Show(Me, QUERY_STRING, str1, str2, "RptHoliday.rdlc")

      End If

    Catch ex As Exception
      ' Closes any reader an exception left open so the shared connection can be used again, then
      ' shows the message with the form caption as its title.
      If dataread2 IsNot Nothing AndAlso Not dataread2.IsClosed Then dataread2.Close()
      If datareader1 IsNot Nothing AndAlso Not datareader1.IsClosed Then datareader1.Close()
      MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
    End Try
  End Sub

  Private Sub frmPrint_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
    ' The form disposes itself on closing, so each print dialog needs a new instance.
    Me.Dispose()
  End Sub

  Private Sub frmPrint_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    ' Every picker starts at today; the mode check below then replaces the daily or monthly range
    ' with the date passed in.
    dtp일정1.Value = Now.Date
    dtp일정2.Value = Now.Date
    dtp일메모1.Value = Now.Date
    dtp일메모2.Value = Now.Date
    dtp월메모1.Value = Now.Date
    dtp월메모2.Value = Now.Date
    tbc1.SelectedIndex = 0
    If strGubun = "일메모" Then
      tbc1.SelectedIndex = 2
      dtp일메모1.Value = aDate1
      dtp일메모2.Value = aDate1
    ElseIf strGubun = "월메모" Then
      tbc1.SelectedIndex = 3
      dtp월메모1.Value = aDate1
      dtp월메모2.Value = aDate1
    ElseIf strGubun = "특기" Then
      tbc1.SelectedIndex = 4
    End If

    Dim datareader1 As OleDbDataReader

    If Db_Open_Plag = False Then DbOpen()
    cmb일정카테고리.Items.Clear()
    cmb일정카테고리.Items.Add("카테고리 전체")
    datareader1 = db.ExecuteReader("Select * from T_Categori where f_소속 = '일정' order by f_이름")
    ' A blank category name is listed as "없음" so the entry is still visible.
    While datareader1.Read
      '일정은 0번의 카테고리이름이 없다
      cmb일정카테고리.Items.Add(IIf(datareader1.Item("f_이름") = "", "없음", datareader1.Item("f_이름")))
    End While
    datareader1.Close()
    cmb일정카테고리.SelectedIndex = 0

    cmb추진카테고리.Items.Clear()
    cmb추진카테고리.Items.Add("카테고리 전체")
    datareader1 = db.ExecuteReader("Select * from T_Categori where f_소속 = '일정' order by f_이름")
    While datareader1.Read
      '추진은 0번의 카테고리이름이 없다
      cmb추진카테고리.Items.Add(IIf(datareader1.Item("f_이름") = "", "없음", datareader1.Item("f_이름")))
    End While
    datareader1.Close()
    cmb추진카테고리.SelectedIndex = 0

    cmb특기카테고리.Items.Clear()
    cmb특기카테고리.Items.Add("특기사항 종류 전체")
    datareader1 = db.ExecuteReader("Select * from T_Categori where f_소속 = '특기' order by f_이름")
    While datareader1.Read
      ' The list holds names only; the print handler looks each name up again to get its code.
      cmb특기카테고리.Items.Add(IIf(datareader1.Item("f_이름") = "", "없음", datareader1.Item("f_이름")))
    End While
    datareader1.Close()
    cmb특기카테고리.SelectedIndex = 0
    cmb특기카테고리.Tag = "i0"

  End Sub

  ''' <summary>
  ''' The schedule date pickers are enabled only while the period option is checked; otherwise the
  ''' query ignores them and covers all dates.
  ''' </summary>
  Private Sub rbtn일정기간_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn일정기간.CheckedChanged
    If rbtn일정기간.Checked Then
      dtp일정1.Enabled = True
      dtp일정2.Enabled = True
    Else
      dtp일정1.Enabled = False
      dtp일정2.Enabled = False
    End If
  End Sub

  ''' <summary>
  ''' Doubles every single quote so the value stays inside a quoted SQL literal; O'X becomes O''X.
  ''' Convert.ToString turns Nothing and DBNull into "", so empty database fields do not throw here.
  ''' </summary>
  Private Function SqlText(ByVal value As Object) As String
    Return Replace(Convert.ToString(value), "'", "''")
  End Function
End Class
