<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_MultiUpdate
    Inherits AutoUpdate.SkinSingleForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_MultiUpdate))
        Me.lsvFileList = New System.Windows.Forms.ListView()
        Me.lsvFileList_NO = New System.Windows.Forms.ColumnHeader()
        Me.lsvFileList_FileName = New System.Windows.Forms.ColumnHeader()
        Me.lsvFileList_Size = New System.Windows.Forms.ColumnHeader()
        Me.lsvFileList_State = New System.Windows.Forms.ColumnHeader()
        Me.btnUpdate = New System.Windows.Forms.Button()
        Me.lblFileSize = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblTotalSzie = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.proSingle = New System.Windows.Forms.ProgressBar()
        Me.proTotal = New System.Windows.Forms.ProgressBar()
        Me.WClient = New System.Net.WebClient()
        Me.PanelMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelMenu
        '
        Me.PanelMenu.Controls.Add(Me.btnUpdate)
        Me.PanelMenu.Controls.Add(Me.lblFileSize)
        Me.PanelMenu.Controls.Add(Me.Label4)
        Me.PanelMenu.Controls.Add(Me.Label3)
        Me.PanelMenu.Controls.Add(Me.lblTotalSzie)
        Me.PanelMenu.Controls.Add(Me.Label1)
        Me.PanelMenu.Controls.Add(Me.proSingle)
        Me.PanelMenu.Controls.Add(Me.proTotal)
        Me.PanelMenu.Controls.Add(Me.lsvFileList)
        Me.PanelMenu.Size = New System.Drawing.Size(392, 370)
        '
        'lsvFileList
        '
        Me.lsvFileList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lsvFileList_NO, Me.lsvFileList_FileName, Me.lsvFileList_Size, Me.lsvFileList_State})
        Me.lsvFileList.Location = New System.Drawing.Point(4, 124)
        Me.lsvFileList.Name = "lsvFileList"
        Me.lsvFileList.Size = New System.Drawing.Size(383, 240)
        Me.lsvFileList.TabIndex = 10
        Me.lsvFileList.TabStop = False
        Me.lsvFileList.UseCompatibleStateImageBehavior = False
        Me.lsvFileList.View = System.Windows.Forms.View.Details
        '
        'lsvFileList_NO
        '
        Me.lsvFileList_NO.Text = "NO"
        Me.lsvFileList_NO.Width = 40
        '
        'lsvFileList_FileName
        '
        Me.lsvFileList_FileName.Text = "파일명"
        Me.lsvFileList_FileName.Width = 150
        '
        'lsvFileList_Size
        '
        Me.lsvFileList_Size.Text = "Size"
        Me.lsvFileList_Size.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lsvFileList_Size.Width = 100
        '
        'lsvFileList_State
        '
        Me.lsvFileList_State.Text = "상태"
        Me.lsvFileList_State.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.lsvFileList_State.Width = 80
        '
        'btnUpdate
        '
        Me.btnUpdate.Location = New System.Drawing.Point(296, 16)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(92, 28)
        Me.btnUpdate.TabIndex = 18
        Me.btnUpdate.Text = "업그레이드"
        Me.btnUpdate.UseVisualStyleBackColor = True
        '
        'lblFileSize
        '
        Me.lblFileSize.AutoSize = True
        Me.lblFileSize.Location = New System.Drawing.Point(88, 40)
        Me.lblFileSize.Name = "lblFileSize"
        Me.lblFileSize.Size = New System.Drawing.Size(25, 12)
        Me.lblFileSize.TabIndex = 17
        Me.lblFileSize.Text = "0 %"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(5, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(189, 12)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "업그레이드 할 파일이 존재합니다."
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(5, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 12)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "파일사이즈"
        '
        'lblTotalSzie
        '
        Me.lblTotalSzie.AutoSize = True
        Me.lblTotalSzie.Location = New System.Drawing.Point(88, 83)
        Me.lblTotalSzie.Name = "lblTotalSzie"
        Me.lblTotalSzie.Size = New System.Drawing.Size(25, 12)
        Me.lblTotalSzie.TabIndex = 14
        Me.lblTotalSzie.Text = "0 %"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(5, 83)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 12)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "전체사이즈"
        '
        'proSingle
        '
        Me.proSingle.Location = New System.Drawing.Point(5, 58)
        Me.proSingle.Name = "proSingle"
        Me.proSingle.Size = New System.Drawing.Size(383, 16)
        Me.proSingle.TabIndex = 12
        Me.proSingle.Value = 50
        '
        'proTotal
        '
        Me.proTotal.Location = New System.Drawing.Point(5, 101)
        Me.proTotal.Name = "proTotal"
        Me.proTotal.Size = New System.Drawing.Size(383, 16)
        Me.proTotal.TabIndex = 11
        Me.proTotal.Value = 100
        '
        'WClient
        '
        Me.WClient.BaseAddress = ""
        Me.WClient.CachePolicy = Nothing
        Me.WClient.Credentials = Nothing
        Me.WClient.Encoding = CType(resources.GetObject("WClient.Encoding"), System.Text.Encoding)
        Me.WClient.Headers = CType(resources.GetObject("WClient.Headers"), System.Net.WebHeaderCollection)
        Me.WClient.QueryString = CType(resources.GetObject("WClient.QueryString"), System.Collections.Specialized.NameValueCollection)
        Me.WClient.UseDefaultCredentials = False
        '
        'Form_MultiUpdate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(400, 400)
        Me.Name = "Form_MultiUpdate"
        Me.PictureBoxMaxVisible = True
        Me.PictureBoxMdiVisible = True
        Me.PictureBoxMinVisible = True
        Me.Text = "Form_Update1"
        Me.PanelMenu.ResumeLayout(False)
        Me.PanelMenu.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lsvFileList As System.Windows.Forms.ListView
    Private WithEvents lsvFileList_NO As System.Windows.Forms.ColumnHeader
    Friend WithEvents lsvFileList_FileName As System.Windows.Forms.ColumnHeader
    Friend WithEvents lsvFileList_Size As System.Windows.Forms.ColumnHeader
    Private WithEvents lsvFileList_State As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    Friend WithEvents lblFileSize As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblTotalSzie As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents proSingle As System.Windows.Forms.ProgressBar
    Friend WithEvents proTotal As System.Windows.Forms.ProgressBar
    Friend WithEvents WClient As System.Net.WebClient
End Class
