Imports System.Data.OleDb

Partial Public Class frmJusoExcelim
    Inherits System.Windows.Forms.Form

    Sub cmb기본그룹조회()
        Dim Reader As OleDbDataReader

        ' Reuses the shared connection when it is already open, so this works regardless of which
        ' screen opened it.
        If Db_Open_Plag = False Then DbOpen()

        ' Only categories belonging to the address book are listed, and sorting by name makes the
        ' alphabetically first group the default choice.
        Reader = db.ExecuteReader("Select * from T_Categori where f_소속 = '주소록' order by f_이름")

        ' Clearing first keeps the list free of duplicates if the groups are reloaded.
        Cmb기본그룹.Items.Clear()
        Do While Reader.Read
            Cmb기본그룹.Items.Add(Reader("f_이름"))
        Loop


        Reader.Close()
        ' Throws if no address-book group exists, because index 0 is out of range on an empty
        ' list, so at least one group must be saved before this screen opens.
        Cmb기본그룹.SelectedIndex = 0
    End Sub

    Private Sub frmJusoExcelim_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        ' Disposing here means this form instance cannot be shown again once closed; callers must
        ' create a new one each time.
        Me.Dispose()

    End Sub

    Private Sub frmJusoExcelim_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Fixed placement set at load overrides the designer layout for the preview grid.
        GrdJuso.Top = 32
        GrdJuso.Left = 1
        GrdJuso.Height = 268
        GrdJuso.Width = 2781

        GrdJuso초기화() '그리드 초기화
        Cmb위치초기화()
        Cmb내용불러옴()
        cmb기본그룹조회()

        ' Load runs once per instance and the instance is disposed on close, so these honorifics
        ' are never added twice.
        Cmb기본라벨존칭.Items.Add("님")
        Cmb기본라벨존칭.Items.Add("귀하")
        Cmb기본라벨존칭.Items.Add("선생님")

    End Sub
End Class
