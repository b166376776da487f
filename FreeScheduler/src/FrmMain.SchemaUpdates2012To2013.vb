' Two Jet database migrations. The first adds columns to existing tables, fills them in, creates
' the T_TaskJuso table, and turns f_완료 in T_Task into text copied from f_년월일. The second swaps the
' names of two T_TaskJuso columns. Schema changes go through an ADOX Catalog opened on
' DbFile_Path, while data changes go through db. Each column must therefore be appended before any
' SQL that names it runs. Neither method checks whether its change already exists, and no
' transaction wraps the steps, so steps finished before an error stay applied.
Imports ADOX
Imports JRO
Imports System.Data.OleDb

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs its steps in a fixed order. On any exception the remaining steps are skipped, the busy
    ''' label is hidden, the cursor is restored and the message is shown.
    ''' </summary>
    Private Sub DbsuJung20120701()

        Dim ADOXCat As New Catalog
        Dim ADOXTable As New Table
        Dim ADOXColumn As Object = New Column
        Dim ADOXIndex As New Index
        Dim ADOXKey As New Key
        Dim iStr As String      'DB에 전달할 문자열
        Dim iStr1 As String      'DB에 전달할 문자열 2
        Dim myReader As OleDb.OleDbDataReader


        Try
            Cursor = Cursors.WaitCursor
            ' Centers the label using the form's outer size. For example, a form height of 600 and
            ' a label height of 20 give a Top of 290.
            lbl업데이트중.Top = Me.Height / 2 - lbl업데이트중.Height / 2
            lbl업데이트중.Left = Me.Width / 2 - lbl업데이트중.Width / 2
            lbl업데이트중.Visible = True
            ' Lets the label and wait cursor paint before the long blocking schema work starts.
            Application.DoEvents()

            Dim strTemp As String
            ' Share Deny None opens the file without locking other connections out, so db can
            ' still reach the same file while this catalog connection is open.
            strTemp = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source= '" & DbFile_Path & "' ;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER; Mode=Share Deny None"

            ' Assigning ActiveConnection opens the catalog. Every table lookup by name below
            ' throws if that table is absent, which ends the method through the Catch.
            ADOXCat.ActiveConnection = strTemp

            ADOXColumn = New Column
            With ADOXColumn
                .Name = "f_카테고리색"
                .Type = DataTypeEnum.adVarWChar
                .DefinedSize = 30
                ' ParentCatalog must be set before Properties is read, because provider properties
                ' such as Allow Zero Length are only reachable once the column is bound to a
                ' catalog.
                .ParentCatalog = ADOXCat
                .Properties("Jet OLEDB:Allow Zero Length") = True
            End With
            ADOXCat.Tables("T_Categori").Columns.Append(ADOXColumn)

            ' This integer column sets no provider property, so it needs no ParentCatalog.
            ADOXColumn = New Column
            With ADOXColumn
                .Name = "f_카테고리순서"
                .Type = DataTypeEnum.adInteger
            End With
            ADOXCat.Tables("T_Categori").Columns.Append(ADOXColumn)

            ' Every existing row first gets the same pair of values. The updates after it override
            ' f_카테고리색 only for rows whose f_이름 matches, so this blanket update must come first.
            ' The values are quoted text that Jet converts to each column's type.
            iStr = "Update T_Categori set f_카테고리색 = '-1',f_카테고리순서 = '1'"
            db.ExecuteNonQuery(iStr)
            iStr = "Update T_Categori set f_카테고리색 = '-198000'where f_이름 = '업무'"
            db.ExecuteNonQuery(iStr)
            iStr = "Update T_Categori set f_카테고리색 = '-8859288'where f_이름 = '개인'"
            db.ExecuteNonQuery(iStr)
            iStr = "Update T_Categori set f_카테고리색 = '-4122075'where f_이름 = '공휴일'"
            db.ExecuteNonQuery(iStr)
            iStr = "Update T_Categori set f_카테고리색 = '-410999'where f_이름 = '기념일'"
            db.ExecuteNonQuery(iStr)

            ' This row is added after the blanket update, so it would not receive those values; it
            ' sets them explicitly instead.
            iStr1 = "insert into T_Categori (f_소속,f_코드,f_이름,f_필터,f_카테고리색,f_카테고리순서)values ('특기','t0','','1','-1','1')"
            db.ExecuteNonQuery(iStr1)

            ADOXColumn = New Column
            With ADOXColumn
                .Name = "f_삭제여부"
                .Type = DataTypeEnum.adVarWChar
                .DefinedSize = 20
                .ParentCatalog = ADOXCat
                .Properties("Jet OLEDB:Allow Zero Length") = True
            End With
            ADOXCat.Tables("T_Task").Columns.Append(ADOXColumn)

            ADOXColumn = New Column
            With ADOXColumn
                .Name = "f_인명참여여부"
                .Type = DataTypeEnum.adVarWChar
                .DefinedSize = 2
                .ParentCatalog = ADOXCat
                .Properties("Jet OLEDB:Allow Zero Length") = True
            End With
            ADOXCat.Tables("T_Task").Columns.Append(ADOXColumn)
            ' Backfills existing rows only. No default is defined, so rows inserted later get
            ' whatever the inserting code supplies.
            iStr = "Update T_Task set f_삭제여부 = '0',f_인명참여여부 = '0'"
            db.ExecuteNonQuery(iStr)


            ' A fresh Column object is built for each table, because an appended column belongs to
            ' the table it was appended to.
            ADOXColumn = New Column
            With ADOXColumn
                .Name = "f_삭제여부"
                .Type = DataTypeEnum.adVarWChar
                .DefinedSize = 20
                .ParentCatalog = ADOXCat
                .Properties("Jet OLEDB:Allow Zero Length") = True
            End With
            ADOXCat.Tables("T_TodoTask").Columns.Append(ADOXColumn)
            iStr = "Update T_TodoTask set f_삭제여부 = '0'"
            db.ExecuteNonQuery(iStr)

            ADOXColumn = New Column
            With ADOXColumn
                .Name = "f_삭제여부"
                .Type = DataTypeEnum.adVarWChar
                .DefinedSize = 20
                .ParentCatalog = ADOXCat
                .Properties("Jet OLEDB:Allow Zero Length") = True
            End With
            ADOXCat.Tables("T_Holiday").Columns.Append(ADOXColumn)
            iStr = "Update T_Holiday set f_삭제여부 = '0'"
            db.ExecuteNonQuery(iStr)

            ADOXColumn = New Column
            With ADOXColumn
                .Name = "f_삭제여부"
                .Type = DataTypeEnum.adVarWChar
                .DefinedSize = 20
                .ParentCatalog = ADOXCat
                .Properties("Jet OLEDB:Allow Zero Length") = True
            End With
            ADOXCat.Tables("T_Juso").Columns.Append(ADOXColumn)
            iStr = "Update T_Juso set f_삭제여부 = '0'"
            db.ExecuteNonQuery(iStr)

            ADOXColumn = New Column
            With ADOXColumn
                .Name = "f_삭제여부"
                .Type = DataTypeEnum.adVarWChar
                .DefinedSize = 20
                .ParentCatalog = ADOXCat
                .Properties("Jet OLEDB:Allow Zero Length") = True
            End With
            ADOXCat.Tables("T_Daymemo").Columns.Append(ADOXColumn)
            iStr = "Update T_Daymemo set f_삭제여부 = '0'"
            db.ExecuteNonQuery(iStr)
            ADOXColumn = New Column
            With ADOXColumn
                .Name = "f_삭제여부"
                .Type = DataTypeEnum.adVarWChar
                .DefinedSize = 20
                .ParentCatalog = ADOXCat
                .Properties("Jet OLEDB:Allow Zero Length") = True
            End With
            ADOXCat.Tables("T_Memo").Columns.Append(ADOXColumn)
            iStr = "Update T_Memo set f_삭제여부 = '0'"
            db.ExecuteNonQuery(iStr)

            ADOXColumn = New Column
            With ADOXColumn
                .Name = "f_삭제여부"
                .Type = DataTypeEnum.adVarWChar
                .DefinedSize = 20
                .ParentCatalog = ADOXCat
                .Properties("Jet OLEDB:Allow Zero Length") = True
            End With
            ADOXCat.Tables("T_MemoChul").Columns.Append(ADOXColumn)
            iStr = "Update T_MemoChul set f_삭제여부 = '0'"
            db.ExecuteNonQuery(iStr)


            ADOXColumn = New Column
            With ADOXColumn
                .Name = "f_삭제여부"
                .Type = DataTypeEnum.adVarWChar
                .DefinedSize = 20
                .ParentCatalog = ADOXCat
                .Properties("Jet OLEDB:Allow Zero Length") = True
            End With
            ADOXCat.Tables("T_MonthMemo").Columns.Append(ADOXColumn)
            iStr = "Update T_MonthMemo set f_삭제여부 = '0'"
            db.ExecuteNonQuery(iStr)

            ' The table is appended empty. Its columns are then added by looking it up by name.
            ADOXTable = New Table
            ADOXTable.Name = "T_TaskJuso"
            ADOXCat.Tables.Append(ADOXTable)

            ADOXColumn = New Column
            With ADOXColumn
                .Name = "f_id"
                .Type = DataTypeEnum.adInteger
                .ParentCatalog = ADOXCat
                ' Autoincrement numbers f_id per inserted row, and the key below makes it the
                ' primary key.
                .Properties("Autoincrement") = True
            End With
            ADOXCat.Tables("T_TaskJuso").Columns.Append(ADOXColumn)


            ' The key is appended after f_id exists because it refers to that column by name.
            ADOXKey = New Key
            With ADOXKey
                .Name = "PrimaryKey"
                .Type = KeyTypeEnum.adKeyPrimary
                .RelatedTable = "T_TaskJuso"
                .Columns.Append("f_id", DataTypeEnum.adVarWChar, 0)
            End With
            ADOXCat.Tables("T_TaskJuso").Keys.Append(ADOXKey, KeyTypeEnum.adKeyPrimary)

            ADOXColumn = New Column
            With ADOXColumn
                .Name = "f_일정코드"
                .Type = DataTypeEnum.adInteger
                .ParentCatalog = ADOXCat
            End With
            ADOXCat.Tables("T_TaskJuso").Columns.Append(ADOXColumn)

            ADOXColumn = New Column
            With ADOXColumn
                .Name = "f_주소록코드"
                .Type = DataTypeEnum.adInteger
                .ParentCatalog = ADOXCat
            End With
            ADOXCat.Tables("T_TaskJuso").Columns.Append(ADOXColumn)

            ADOXColumn = New Column
            With ADOXColumn
                .Name = "f_이름"
                .Type = DataTypeEnum.adVarWChar
                .DefinedSize = 60
                .ParentCatalog = ADOXCat
                .Properties("Jet OLEDB:Allow Zero Length") = True
            End With
            ADOXCat.Tables("T_TaskJuso").Columns.Append(ADOXColumn)

            ADOXColumn = New Column
            With ADOXColumn
                .Name = "f_그룹"
                .Type = DataTypeEnum.adVarWChar
                .DefinedSize = 30
                .ParentCatalog = ADOXCat
                .Properties("Jet OLEDB:Allow Zero Length") = True
            End With
            ADOXCat.Tables("T_TaskJuso").Columns.Append(ADOXColumn)
            ADOXColumn = New Column
            With ADOXColumn
                .Name = "f_구분"
                .Type = DataTypeEnum.adVarWChar
                .DefinedSize = 30
                .ParentCatalog = ADOXCat
                .Properties("Jet OLEDB:Allow Zero Length") = True
            End With
            ADOXCat.Tables("T_TaskJuso").Columns.Append(ADOXColumn)
            ' Widens f_완료 to text before the loop, which writes eight characters into it.
            iStr = "ALTER TABLE T_Task ALTER COLUMN f_완료 Text(12)"
            db.ExecuteNonQuery(iStr)
            ' Only rows whose f_완료 is '1' are rewritten. The reader stays open while the updates
            ' run through db.
            myReader = db.ExecuteReader("Select f_id, f_년월일 from T_Task where f_완료 = '1'")
            While myReader.Read
                ' Mid keeps the first eight characters, so "ABCDEFGHIJ" becomes "ABCDEFGH", and
                ' Replace doubles any single quote for the SQL literal. Both sides of the
                ' comparison apply Str, which puts a leading space before a positive number; id 42
                ' becomes " 42" on each side, so they match.
                iStr = "Update T_Task set f_완료 = '" & Replace(Mid(CStr(myReader.Item("f_년월일")), 1, 8), "'", "''") & "' where str(f_id) = '" & Str(myReader.Item("f_id")) & "'"
                db.ExecuteNonQuery(iStr)
            End While
            myReader.Close()
            lbl업데이트중.Visible = False
            Cursor = Cursors.Default
        Catch ex As Exception
            lbl업데이트중.Visible = False
            Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
        ' These lines follow the Try block, so the references are cleared after both success and
        ' failure.
        ADOXTable = Nothing
        ADOXColumn = Nothing
        ADOXCat = Nothing
    End Sub
    ''' <summary>
    ''' Expects T_TaskJuso with the f_이름 and f_그룹 columns created by the migration above. Unlike
    ''' that method, it shows no busy label or wait cursor.
    ''' </summary>
    Private Sub DbsuJung20130201()
        Dim ADOXCat As New Catalog
        Dim ADOXTable As New Table
        Dim ADOXColumn As New Column
        Dim ADOXIndex As New Index
        Dim ADOXKey As New Key
        Dim strTemp As String
        Try
            strTemp = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source= '" & DbFile_Path & "' ;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER; Mode=Share Deny None"


            ADOXCat.ActiveConnection = strTemp
            ' Renaming straight to a name that is still in use would collide, so both columns
            ' first move to temporary names. An error is reported, and a failure partway leaves the
            ' temporary names in place.
            ADOXCat.Tables("T_TaskJuso").Columns("f_이름").Name = "f_예전이름"
            ' The two temporary names must not already exist in the table, or the rename fails and
            ' the Catch reports it.
            ADOXCat.Tables("T_TaskJuso").Columns("f_그룹").Name = "f_예전그룹"
            ADOXCat.Tables("T_TaskJuso").Columns("f_예전이름").Name = "f_그룹"
            ADOXCat.Tables("T_TaskJuso").Columns("f_예전그룹").Name = "f_이름"
            ' The catalog reference is cleared only on success. On the Catch path it is left to go
            ' out of scope.
            ADOXCat = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
    End Sub

End Class
