Imports ADOX
Imports Microsoft.Reporting.WinForms
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Data.OleDb
Imports System.Threading.Thread


Partial Class FrmDaily
    Inherits System.Windows.Forms.Form

End Class
