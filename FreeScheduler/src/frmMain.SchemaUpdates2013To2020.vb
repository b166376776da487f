' Applies one-off schema upgrades to the Jet database at DbFile_Path, and routes a few menu and
' toolbar clicks to shared actions. Each upgrade method opens an ADOX catalog on its own
' connection string to add or drop columns. It then uses the shared db helper to run SQL that
' seeds those columns or edits rows, so every catalog change comes before the SQL that depends on
' it. Nothing is wrapped in a transaction: a failure skips the rest of that Try block, keeps
' whatever already succeeded, shows the message in a box and makes the functions return False.
' DbsuJung20200524 drops columns that DbsuJung20200201 adds, so the two must run in that order.
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "DB 수정"

    ''' <summary>
    ''' Adds the column f_글자색여부 to T_Task, T_TodoTask and T_Holiday. Unlike the later upgrades, it
    ''' returns nothing, so a caller cannot tell whether it failed; the only sign is the message
    ''' box.
    ''' </summary>
    Private Sub DbsuJung20130501()
        Dim sSQL As String

        Dim cat As ADOX.Catalog = New ADOX.CatalogClass
        Dim tab As ADOX.Table = New ADOX.TableClass
        Dim col As Object = New ADOX.ColumnClass
        Dim ind As ADOX.Index = New ADOX.IndexClass
        Dim key As ADOX.Key = New ADOX.KeyClass

        Try
            Me.Cursor = Cursors.WaitCursor
            ' Centres the label on the form using the halves of both sizes. For example, a form
            ' 600 high with a label 40 high gives Top = 300 - 20 = 280.
            lbl업데이트중.Top = (Me.Height / 2) - (lbl업데이트중.Height / 2)
            lbl업데이트중.Left = (Me.Width / 2) - (lbl업데이트중.Width / 2)
            lbl업데이트중.Visible = True
            ' Lets the form repaint so the label and wait cursor appear before the blocking
            ' catalog work starts.
            Application.DoEvents()


            Dim strCon As String

            strCon = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source= '" & DbFile_Path & "' ;Jet OLEDB:Database Password=YOUR_DB_PASSWORD; Mode=Share Deny None"
            cat.ActiveConnection = strCon

            ' A fresh Column object is built for each table because an appended column belongs to
            ' the table it was appended to.
            col = New ADOX.Column
            With col
                .Name = "f_글자색여부"
                .Type = ADOX.DataTypeEnum.adVarWChar : .DefinedSize = 2
                .ParentCatalog = cat
                ' Allows empty strings to be stored in the column as well as Null.
                .Properties("Jet OLEDB:Allow Zero Length") = True
            End With
            cat.Tables("T_Task").Columns.Append(col)

            ' Must follow the append. It gives every existing row '0' instead of Null, and the
            ' same pattern repeats for the next two tables.
            sSQL = "Update T_Task set f_글자색여부 = '0'"
            db.ExecuteNonQuery(sSQL)
            '================================================================================================

            col = New ADOX.Column
            With col
                .Name = "f_글자색여부"
                .Type = ADOX.DataTypeEnum.adVarWChar : .DefinedSize = 2
                .ParentCatalog = cat
                .Properties("Jet OLEDB:Allow Zero Length") = True
            End With
            cat.Tables("T_TodoTask").Columns.Append(col)

            sSQL = "Update T_TodoTask set f_글자색여부 = '0'"
            db.ExecuteNonQuery(sSQL)
            '================================================================================================

            col = New ADOX.Column
            With col
                .Name = "f_글자색여부"
                .Type = ADOX.DataTypeEnum.adVarWChar : .DefinedSize = 2
                .ParentCatalog = cat
                .Properties("Jet OLEDB:Allow Zero Length") = True
            End With
            cat.Tables("T_Holiday").Columns.Append(col)

            sSQL = "Update T_Holiday set f_글자색여부 = '0'"
            db.ExecuteNonQuery(sSQL)
            '================================================================================================


            lbl업데이트중.Visible = False
            Me.Cursor = Cursors.Default

        Catch ex As Exception
            ' If, for example, T_TodoTask already has the column, the append throws here. T_Task
            ' keeps its change, and T_Holiday is never touched.
            lbl업데이트중.Visible = False
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try

        col = Nothing
        cat = Nothing

    End Sub

    ''' <summary>
    ''' Adds f_카테고리글자색 to T_Categori, then sets a text colour value on each category row. The two
    ''' steps sit in separate Try blocks, so the row update still runs if the column append fails.
    ''' </summary>
    Public Function DbsuJung20150201() As Boolean

        Dim strSql As String
        Dim rdr As OleDb.OleDbDataReader

        Dim cat As ADOX.Catalog = New ADOX.CatalogClass
        Dim tab As ADOX.Table = New ADOX.TableClass
        Dim col As Object = New ADOX.ColumnClass
        Dim ind As ADOX.Index = New ADOX.IndexClass
        Dim key As ADOX.Key = New ADOX.KeyClass
        Dim nIdx As Int16

        ' Starts as True, and either Catch block can turn it to False.
        DbsuJung20150201 = True

        Try
            Me.Cursor = Cursors.WaitCursor

            Dim strCon As String

            strCon = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source= '" & DbFile_Path & "' ;Jet OLEDB:Database Password=YOUR_DB_PASSWORD; Mode=Share Deny None"
            cat.ActiveConnection = strCon

            col = New ADOX.Column
            With col
                .Name = "f_카테고리글자색"
                .Type = ADOX.DataTypeEnum.adVarWChar : .DefinedSize = 30
                .ParentCatalog = cat
                .Properties("Jet OLEDB:Allow Zero Length") = True
            End With
            cat.Tables("T_Categori").Columns.Append(col)

        Catch ex As Exception
            col = Nothing : cat = Nothing
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
            DbsuJung20150201 = False
        End Try


        Try

            '검은색을 셋팅
            strSql = "Update T_Categori set f_카테고리글자색 = '-16777216'"
            ' Runs first, so every row has the default before the loop below overrides only the
            ' matching rows.
            db.ExecuteNonQuery(strSql)
            '========================================================
            rdr = db.ExecuteReader("Select * from T_Categori")
            While rdr.Read
                For nIdx = 0 To Color배경어두운색.Length - 1
                    ' Compares the trimmed category colour against each entry of Color배경어두운색. For
                    ' example, if the trimmed value equals entry 2, that row gets '-1' and Exit
                    ' For stops the search, so each row is updated at most once.
                    If Color배경어두운색(nIdx) = Trim(rdr("f_카테고리색")) Then
                        ' Matches the row by converting f_id to text on both sides with Str, so
                        ' the Jet and VB formatting of the number line up.
                        strSql = "Update T_Categori set f_카테고리글자색 = '-1'where str(f_id) = '" & Str(rdr("f_id")) & "'"
                        db.ExecuteNonQuery(strSql)
                        Exit For
                    End If
                Next
            End While
            rdr.Close()
            '========================================================

        Catch ex As Exception
            ' rdr is still Nothing if ExecuteReader itself threw, hence the check before closing.
            If rdr IsNot Nothing AndAlso Not rdr.IsClosed Then rdr.Close()
            col = Nothing : cat = Nothing
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
            DbsuJung20150201 = False
        End Try

        Me.Cursor = Cursors.Default
        col = Nothing : cat = Nothing

    End Function

    ''' <summary>
    ''' Adds two holiday colour columns to T_Option2 and removes the 't1' holiday category. It then
    ''' adds two network-related columns to T_Option and seeds all four.
    ''' </summary>
    Public Function DbsuJung20200201() As Boolean
        Dim strSql As String

        Dim cat As ADOX.Catalog = New ADOX.CatalogClass
        Dim tab As ADOX.Table = New ADOX.TableClass
        Dim col As Object = New ADOX.ColumnClass
        Dim ind As ADOX.Index = New ADOX.IndexClass
        Dim key As ADOX.Key = New ADOX.KeyClass
        Dim strCategori As String, strKey As String, strName As String

        DbsuJung20200201 = True

        Try
            Me.Cursor = Cursors.WaitCursor

            Dim strCon As String

            strCon = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source= '" & DbFile_Path & "' ;Jet OLEDB:Database Password=YOUR_DB_PASSWORD; Mode=Share Deny None"
            cat.ActiveConnection = strCon

            col = New ADOX.Column
            With col
                .Name = "f_공휴일글자색"
                .Type = ADOX.DataTypeEnum.adVarWChar : .DefinedSize = 30
                .ParentCatalog = cat
                .Properties("Jet OLEDB:Allow Zero Length") = True
            End With
            cat.Tables("T_Option2").Columns.Append(col)

            col = New ADOX.Column
            With col
                .Name = "f_공휴일글자배경색"
                .Type = ADOX.DataTypeEnum.adVarWChar : .DefinedSize = 30
                .ParentCatalog = cat
                .Properties("Jet OLEDB:Allow Zero Length") = True
            End With
            cat.Tables("T_Option2").Columns.Append(col)

            ' Seeds both new T_Option2 columns in one statement, so existing rows do not keep
            ' Null.
            strSql = "Update T_Option2 set f_공휴일글자색 = '-1',f_공휴일글자배경색 = '-4122075'"
            db.ExecuteNonQuery(strSql)

            strKey = "t1"

            ' Holiday rows filed under 't1' are deleted before the category itself, so no
            ' T_Holiday row is left pointing at a removed code.
            strSql = "delete from T_Holiday where f_카테고리 = '" & strKey & "'"
            db.ExecuteNonQuery(strSql)

            strKey = "t1"

            strSql = "delete from T_Categori where f_코드 = '" & strKey & "'"
            db.ExecuteNonQuery(strSql)

            '===========================================================================================
            col = New ADOX.Column
            With col
                .Name = "f_네트워크자료갱신여부"
                .Type = ADOX.DataTypeEnum.adVarWChar : .DefinedSize = 2
                .ParentCatalog = cat
                .Properties("Jet OLEDB:Allow Zero Length") = True
            End With
            cat.Tables("T_Option").Columns.Append(col)

            col = New ADOX.Column
            With col
                .Name = "f_네트워크자료저장날짜시간"
                .Type = ADOX.DataTypeEnum.adVarWChar : .DefinedSize = 20
                .ParentCatalog = cat
                .Properties("Jet OLEDB:Allow Zero Length") = True
            End With
            cat.Tables("T_Option").Columns.Append(col)

            ' Seeds the flag with '0' and the 20-character column with a fixed 14-character value.
            strSql = "Update T_Option set " & _
            " f_네트워크자료갱신여부 = '0'," & _
            "f_네트워크자료저장날짜시간 = '20200114130101'"
            db.ExecuteNonQuery(strSql)

            '===========================================================================================


        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
            DbsuJung20200201 = False
        End Try

        Me.Cursor = Cursors.Default
        col = Nothing : cat = Nothing

    End Function

    ''' <summary>
    ''' Replaces the T_Option2 holiday colour columns with f_HolidaySelect on T_Option and
    ''' re-creates the 't1' category with its colours. It also adds two 200-character default-text
    ''' columns to T_Option.
    ''' </summary>
    Public Function DbsuJung20200524() As Boolean
        Dim strSql As String, strValue As String, strKey As String

        Dim cat As ADOX.Catalog = New ADOX.CatalogClass
        Dim tab As ADOX.Table = New ADOX.TableClass
        Dim col As Object = New ADOX.ColumnClass
        Dim ind As ADOX.Index = New ADOX.IndexClass
        Dim key As ADOX.Key = New ADOX.KeyClass
        Dim strCategori As String, strName As String

        DbsuJung20200524 = True
        Try
            Me.Cursor = Cursors.WaitCursor

            Dim strCon As String

            strCon = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source= '" & DbFile_Path & "' ;Jet OLEDB:Database Password=YOUR_DB_PASSWORD; Mode=Share Deny None"
            cat.ActiveConnection = strCon

            ' Throws if DbsuJung20200201 has not added these columns. It also throws on a second
            ' call, which stops everything below, including the insert, from running again.
            cat.Tables("T_Option2").Columns.Delete("f_공휴일글자색")
            cat.Tables("T_Option2").Columns.Delete("f_공휴일글자배경색")

            col = New ADOX.Column
            With col
                .Name = "f_HolidaySelect"
                .Type = ADOX.DataTypeEnum.adVarWChar : .DefinedSize = 4
                .ParentCatalog = cat
                .Properties("Jet OLEDB:Allow Zero Length") = True
            End With
            cat.Tables("T_Option").Columns.Append(col)

            strSql = "Update T_Option set f_HolidaySelect = '1'"
            db.ExecuteNonQuery(strSql)

            ' Restores the 't1' category that DbsuJung20200201 deleted, now carrying its own
            ' colour and text colour values.
            strSql = "insert into T_Categori " &
                      "(f_소속,f_코드,f_이름,f_필터,f_카테고리색,f_카테고리글자색,f_카테고리순서)values " &
                      "('특기','t1','공휴일','1','-4122075','-1','1')"
            db.ExecuteNonQuery(strSql)

            '일정 추진 기본 내용
            col = New ADOX.Column
            With col
                .Name = "f_일정기본내용"
                .Type = ADOX.DataTypeEnum.adVarWChar : .DefinedSize = 200
                .ParentCatalog = cat
                .Properties("Jet OLEDB:Allow Zero Length") = True
            End With
            cat.Tables("T_Option").Columns.Append(col)

            col = New ADOX.Column
            With col
                .Name = "f_추진기본내용"
                .Type = ADOX.DataTypeEnum.adVarWChar : .DefinedSize = 200
                .ParentCatalog = cat
                .Properties("Jet OLEDB:Allow Zero Length") = True
            End With
            cat.Tables("T_Option").Columns.Append(col)

            ' Stores empty strings rather than Null. This works only because both columns were
            ' created with Allow Zero Length set to True.
            strSql = "Update T_Option set " &
              " f_일정기본내용 = ''," &
              "f_추진기본내용 = ''"
            db.ExecuteNonQuery(strSql)


        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
            DbsuJung20200524 = False
        End Try

        Me.Cursor = Cursors.Default
        col = Nothing : cat = Nothing

    End Function


#End Region

    Private Sub Menu휴지통_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Menu휴지통.Click
        ' The menu item and the toolbar button below both call Go휴지통, so they share one behaviour.
        Go휴지통()
    End Sub


    Private Sub Grd오늘알람_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grd오늘알람.CellContentClick

    End Sub

    Private Sub Tbtn휴지통_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tbtn휴지통.Click
        Go휴지통()
    End Sub

    Private Sub Mnu일정카테고리_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu일정카테고리.Click
        ' Opens the category form modally with this form as owner. The string argument ("일정메인"
        ' here, "특기메인" in the next handler) is the only thing that differs between the two menu
        ' entries.
        frmCategori.ShowDialog(Me, "일정메인")
    End Sub

    Private Sub Mnu특기카테고리_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu특기카테고리.Click
        frmCategori.ShowDialog(Me, "특기메인")
    End Sub
End Class
