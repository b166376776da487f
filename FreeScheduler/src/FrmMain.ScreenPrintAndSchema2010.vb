' Prints a snapshot of the form's client area, and upgrades the Jet database with new option
' columns and their first values. Printing starts at the menu click and runs through a one-shot
' timer tick. The tick picks page orientation from the form's shape, calls CaptureScreen to fill
' memoryImage, srcRect and destRect, then starts the print. The PrintPage handler draws from those
' same three fields, so CaptureScreen must run before Print. The schema routine adds columns
' through an ADOX catalog, then in a separate step fills them, widens a column and copies a
' setting into the INI file.
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "현재 화면 인쇄"
    ''' <summary>
    ''' Holds the most recent capture; it is replaced and disposed on each CaptureScreen call and
    ''' read by PrintPage.
    ''' </summary>
    Private memoryImage As Bitmap
    ''' <summary>
    ''' srcRect is the part of memoryImage to print, in pixels; destRect is where it lands on the
    ''' page. Both are set in CaptureScreen.
    ''' </summary>
    Private srcRect, destRect As Rectangle

    ''' <summary>
    ''' Win32 block copy between two device contexts, used to copy the form's on-screen pixels into
    ''' the bitmap.
    ''' </summary>
    Private Declare Function BitBlt Lib "gdi32.dll" ( _
                                        ByVal hdcDest As IntPtr, _
                                        ByVal nXDest As Integer, _
                                        ByVal nYDest As Integer, _
                                        ByVal nWidth As Integer, _
                                        ByVal nHeight As Integer, _
                                        ByVal hdcSrc As IntPtr, _
                                        ByVal nXSrc As Integer, _
                                        ByVal nYSrc As Integer, _
                                        ByVal dwRop As Integer _
                                    ) As Long

    Private Sub CaptureScreen()

        ' These starting values are always overwritten in both branches below before destRect uses
        ' them.
        Dim w As Integer = 763
        Dim h As Integer = 1084

        '현재 화면 정보를 받는다.
        Dim myGraphics As Graphics = Me.CreateGraphics()
        ' The bitmap takes the full window size including the border, but only the client area is
        ' copied into its top-left corner.
        Dim s As Size = Me.Size
        ' Frees the bitmap from a previous print before a new one is made.
        If memoryImage IsNot Nothing Then memoryImage.Dispose()
        memoryImage = New Bitmap(s.Width, s.Height, myGraphics)

        Dim memoryGraphics As Graphics = Graphics.FromImage(memoryImage)

        ' Both device handles must be released before their Graphics objects are used again or
        ' disposed, which the lines after the copy do.
        Dim dc1 As IntPtr = myGraphics.GetHdc
        Dim dc2 As IntPtr = memoryGraphics.GetHdc


        ' Copies the client rectangle pixel for pixel to position 0,0 of the bitmap.
        BitBlt(dc2, 0, 0, ClientRectangle.Width, ClientRectangle.Height, dc1, 0, 0, 13369376) 'SourceCopy 13369376


        myGraphics.ReleaseHdc(dc1)
        memoryGraphics.ReleaseHdc(dc2)
        memoryGraphics.Dispose()
        myGraphics.Dispose()

        '출력 용지에 화면을 꽉 채운다.
        srcRect = New Rectangle(0, 0, ClientRectangle.Width, ClientRectangle.Height)
        ' Uses the same width-versus-height test as the timer tick, so the page shape set there
        ' matches this rectangle. For a wide form, w=763 and h=1084 give a destination 1084 wide
        ' and 763 tall at offset 30,30.
        If s.Width > s.Height Then ' 가로
            w = 763
            h = 1084
            destRect = New Rectangle(30, 30, h, w)
        Else ' 세로
            w = 1084
            h = 763
            ' For a tall or square form the values swap, giving 763 wide and 1084 tall at offset
            ' 20,20. The image is stretched to fill it.
            destRect = New Rectangle(20, 20, h, w)
        End If

    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Scales the client-area pixels in srcRect into destRect on the page; one page is printed
        ' because HasMorePages is never set.
        e.Graphics.DrawImage(memoryImage, destRect, srcRect, GraphicsUnit.Pixel)
    End Sub

    Private Sub MMnu화면인쇄_Click(sender As Object, e As EventArgs) Handles MMnu화면인쇄.Click

        ' Answering No cancels before anything is captured.
        If MsgBox("현재 보이는 화면을 인쇄하시겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "인쇄") = MsgBoxResult.No Then Exit Sub

        ' The capture is deferred to the timer tick, so it runs after this click handler has
        ' returned.
        Tmr화면인쇄.Enabled = True

    End Sub

    Private Sub Tmr화면인쇄_Tick(sender As Object, e As EventArgs) Handles Tmr화면인쇄.Tick
        ' Disabled first so the tick fires only once per request.
        Tmr화면인쇄.Enabled = False

        ' Landscape exactly when the form is wider than it is tall, matching the rectangle chosen
        ' in CaptureScreen.
        If Me.Width > Me.Height Then
            PrintDocument1.DefaultPageSettings.Landscape = True '가로출력
        Else
            PrintDocument1.DefaultPageSettings.Landscape = False '세로출력
        End If


        CaptureScreen()

        ' Print raises PrintPage, which reads the bitmap and rectangles just set by CaptureScreen.
        PrintDocument1.Print()

    End Sub
#End Region

    ''' <summary>
    ''' Schema upgrade in two independent Try blocks: first add the columns, then set their values.
    ''' A failure in the first block is reported, but the second block still runs.
    ''' </summary>
    Private Sub DbsuJung20101001()

        Dim Rs As OleDb.OleDbDataReader
        Dim SQL As String
        Dim oADOX_Catalog As New ADOX.Catalog
        Dim oADOX_Table As New ADOX.Table
        Dim oADOX_Column As Object = New ADOX.Column
        Dim oADOX_Index As New ADOX.Index
        Dim strCnn As String


        Try
            ' Opens the catalog on the database at DbFile_Path with shared access.
            strCnn = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source= '" & DbFile_Path & "' ;Jet OLEDB:Database Password=YOUR_DB_PASSWORD; Mode=Share Deny None"
            oADOX_Catalog.ActiveConnection = strCnn

            oADOX_Column = New ADOX.Column
            With oADOX_Column
                .Name = "f_주소라벨기본설정"
                .Type = ADOX.DataTypeEnum.adVarWChar
                .DefinedSize = 10
                ' ParentCatalog is set before Properties is used, so the Jet-specific Allow Zero
                ' Length property can be set. That property lets the column store empty strings.
                ' Every column below repeats this pattern.
                .ParentCatalog = oADOX_Catalog
                .Properties("Jet OLEDB:Allow Zero Length") = True
            End With
            ' Each Append changes the table at once. If one throws, for example because the column
            ' already exists, the rest are skipped and the earlier ones remain.
            oADOX_Catalog.Tables("T_JusoOption").Columns.Append(oADOX_Column, ADOX.DataTypeEnum.adVarWChar)

            oADOX_Column = New ADOX.Column
            With oADOX_Column
                .Name = "f_라벨셋1"
                .Type = ADOX.DataTypeEnum.adVarWChar
                .DefinedSize = 200
                .ParentCatalog = oADOX_Catalog
                .Properties("Jet OLEDB:Allow Zero Length") = True
            End With
            oADOX_Catalog.Tables("T_JusoOption").Columns.Append(oADOX_Column, ADOX.DataTypeEnum.adVarWChar)

            oADOX_Column = New ADOX.Column
            With oADOX_Column
                .Name = "f_라벨셋2"
                .Type = ADOX.DataTypeEnum.adVarWChar
                .DefinedSize = 200
                .ParentCatalog = oADOX_Catalog
                .Properties("Jet OLEDB:Allow Zero Length") = True
            End With
            oADOX_Catalog.Tables("T_JusoOption").Columns.Append(oADOX_Column, ADOX.DataTypeEnum.adVarWChar)

            oADOX_Column = New ADOX.Column
            With oADOX_Column
                .Name = "f_라벨셋3"
                .Type = ADOX.DataTypeEnum.adVarWChar
                .DefinedSize = 200
                .ParentCatalog = oADOX_Catalog
                .Properties("Jet OLEDB:Allow Zero Length") = True
            End With
            oADOX_Catalog.Tables("T_JusoOption").Columns.Append(oADOX_Column, ADOX.DataTypeEnum.adVarWChar)

            oADOX_Column = New ADOX.Column
            With oADOX_Column
                .Name = "f_라벨셋4"
                .Type = ADOX.DataTypeEnum.adVarWChar
                .DefinedSize = 200
                .ParentCatalog = oADOX_Catalog
                .Properties("Jet OLEDB:Allow Zero Length") = True
            End With
            oADOX_Catalog.Tables("T_JusoOption").Columns.Append(oADOX_Column, ADOX.DataTypeEnum.adVarWChar)

            oADOX_Column = New ADOX.Column
            With oADOX_Column
                .Name = "f_라벨셋5인덱스"
                .Type = ADOX.DataTypeEnum.adVarWChar
                .DefinedSize = 10
                .ParentCatalog = oADOX_Catalog
                .Properties("Jet OLEDB:Allow Zero Length") = True
            End With
            oADOX_Catalog.Tables("T_JusoOption").Columns.Append(oADOX_Column, ADOX.DataTypeEnum.adVarWChar)

            oADOX_Column = New ADOX.Column
            With oADOX_Column
                .Name = "f_메모인증여부"
                .Type = ADOX.DataTypeEnum.adVarWChar
                .DefinedSize = 4
                .ParentCatalog = oADOX_Catalog
                .Properties("Jet OLEDB:Allow Zero Length") = True
            End With
            oADOX_Catalog.Tables("T_JusoOption").Columns.Append(oADOX_Column, ADOX.DataTypeEnum.adVarWChar)

            oADOX_Column = New ADOX.Column
            With oADOX_Column
                .Name = "f_주소록홀수줄배경색"
                .Type = ADOX.DataTypeEnum.adVarWChar
                .DefinedSize = 30
                .ParentCatalog = oADOX_Catalog
                .Properties("Jet OLEDB:Allow Zero Length") = True
            End With
            oADOX_Catalog.Tables("T_JusoOption").Columns.Append(oADOX_Column, ADOX.DataTypeEnum.adVarWChar)

            oADOX_Column = New ADOX.Column
            With oADOX_Column
                .Name = "f_주소록홀수줄배경색여부"
                .Type = ADOX.DataTypeEnum.adVarWChar
                .DefinedSize = 4
                .ParentCatalog = oADOX_Catalog
                .Properties("Jet OLEDB:Allow Zero Length") = True
            End With
            oADOX_Catalog.Tables("T_JusoOption").Columns.Append(oADOX_Column, ADOX.DataTypeEnum.adVarWChar)

            'T_Option
            '행렬색
            oADOX_Column = New ADOX.Column
            With oADOX_Column
                .Name = "f_홀수줄배경색"
                .Type = ADOX.DataTypeEnum.adVarWChar
                .DefinedSize = 30
                .ParentCatalog = oADOX_Catalog
                .Properties("Jet OLEDB:Allow Zero Length") = True
            End With
            oADOX_Catalog.Tables("T_Option").Columns.Append(oADOX_Column, ADOX.DataTypeEnum.adVarWChar)

            oADOX_Column = New ADOX.Column
            With oADOX_Column
                .Name = "f_홀수줄배경색여부"
                .Type = ADOX.DataTypeEnum.adVarWChar
                .DefinedSize = 4
                .ParentCatalog = oADOX_Catalog
                .Properties("Jet OLEDB:Allow Zero Length") = True
            End With
            oADOX_Catalog.Tables("T_Option").Columns.Append(oADOX_Column, ADOX.DataTypeEnum.adVarWChar)


            '특기알람 
            oADOX_Column = New ADOX.Column
            With oADOX_Column
                .Name = "f_특기알람기본소리"
                .Type = ADOX.DataTypeEnum.adVarWChar
                .DefinedSize = 200
                .ParentCatalog = oADOX_Catalog
                .Properties("Jet OLEDB:Allow Zero Length") = True
            End With
            oADOX_Catalog.Tables("T_Option").Columns.Append(oADOX_Column, ADOX.DataTypeEnum.adVarWChar)


            '월간다른달배경색
            oADOX_Column = New ADOX.Column
            With oADOX_Column
                .Name = "f_월간다른달배경색"
                .Type = ADOX.DataTypeEnum.adVarWChar
                .DefinedSize = 30
                .ParentCatalog = oADOX_Catalog
                .Properties("Jet OLEDB:Allow Zero Length") = True
            End With
            oADOX_Catalog.Tables("T_Option2").Columns.Append(oADOX_Column, ADOX.DataTypeEnum.adVarWChar)

            '공휴일알람예고일
            oADOX_Column = New ADOX.Column
            With oADOX_Column
                .Name = "f_알람예고일"
                .Type = ADOX.DataTypeEnum.adVarWChar
                .DefinedSize = 10
                .ParentCatalog = oADOX_Catalog
                .Properties("Jet OLEDB:Allow Zero Length") = True
            End With
            oADOX_Catalog.Tables("T_Holiday").Columns.Append(oADOX_Column, ADOX.DataTypeEnum.adVarWChar)
        Catch ex As Exception
            ' Only the message is shown; the procedure goes on to the update step.
            MsgBox(ex.Message, vbExclamation, Me.Text)
        End Try
        ' Drops the references to the ADOX objects before the SQL step.
        oADOX_Column = Nothing
        oADOX_Catalog = Nothing

        Try
            ' These values are written into the columns added above, as literal text.
            Dim str주소라벨기본설정 As String = "0"
            Dim str라벨셋1 As String = "00.50000.50003.50009.50000.50000.40000.50000.90001.50001.45006.00002.20006.30002.24008.60002.80000.20000.200"
            Dim str라벨셋2 As String = "00.50000.50003.50009.50000.50000.40000.50000.90001.50001.45006.00002.20006.30002.24008.60002.80000.20000.200"
            Dim str라벨셋3 As String = "00.50000.50003.50009.50000.50000.40000.50000.90001.50001.45006.00002.20006.30002.24008.60002.80000.20000.200"
            Dim str라벨셋4 As String = "00.50000.50003.50009.50000.50000.40000.50000.90001.50001.45006.00002.20006.30002.24008.60002.80000.20000.200"
            ' No WHERE clause, so every row of T_JusoOption gets these defaults. The color values
            ' are stored as text, not numbers.
            SQL = "Update T_JusoOption set f_주소라벨기본설정 = '" & str주소라벨기본설정 & "'," & _
                                          "f_라벨셋1 = '" & str라벨셋1 & "'," & _
                                          "f_라벨셋2 = '" & str라벨셋2 & "'," & _
                                          "f_라벨셋3 = '" & str라벨셋3 & "'," & _
                                          "f_라벨셋4 = '" & str라벨셋4 & "'," & _
                                          "f_메모인증여부 = '1'," & _
                                          "f_주소록홀수줄배경색 = '-1572890'," & _
                                          "f_주소록홀수줄배경색여부 = '1'," & _
                                          "f_라벨셋5인덱스 = '0'"
            db.ExecuteNonQuery(SQL)

            ' Sets defaults on every row of T_Option, including the three columns added to it
            ' above.
            SQL = "Update T_Option set f_홀수줄배경색여부 = '1'," & _
                                          "f_특기알람기본소리 = '기본파일'," & _
                                          "f_홀수줄배경색 = '-1572890'"
            db.ExecuteNonQuery(SQL)

            SQL = "Update T_Option2 set f_월간다른달배경색 = '-2894893'"
            db.ExecuteNonQuery(SQL)

            ' Every holiday row gets the same value in the new column.
            SQL = "Update T_Holiday set f_알람예고일 = '9999'"
            db.ExecuteNonQuery(SQL)

            ' Widens the existing homepage column in T_Juso to 240 characters.
            SQL = "ALTER TABLE T_Juso ALTER COLUMN f_홈페이지 Text(240)"
            db.ExecuteNonQuery(SQL)

            ' Only the first row's photo drive value is read and copied into the INI setting.
            Rs = db.ExecuteReader("Select f_사진드라이브 from T_JusoOption")
            If Rs.Read Then
                WriteIni(IniFileName, "fsched", "strPhotoDrive", Trim(Rs("f_사진드라이브")))
            End If
            Rs.Close()
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation, Me.Text)
        Finally
            ' Closes the reader if an error left it open. The check against Nothing covers a
            ' failure before the reader was assigned.
            If Rs IsNot Nothing AndAlso Not Rs.IsClosed Then Rs.Close()
        End Try

    End Sub

End Class
