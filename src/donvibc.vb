' Shows every row of vdonvi in a local RDLC report chosen by _bieu. Clicking Btonghop reads the
' rows through OleDb, resets the viewer, binds the rows and sets two report parameters. Loading
' the form only resets the viewer, and Bthoat closes the form.
Imports System.Data.OleDb
Imports Microsoft.Reporting.WinForms
Public Class donvibc

    Private Sub Btonghop_Click(sender As Object, e As EventArgs) Handles Btonghop.Click
        Dim cnndv As New OleDb.OleDbConnection(_fdata)
        Dim sql As String
        Dim tbl As New DataTable
        cnndv.Open()
        sql = "select * from [vdonvi]"
        Dim adp As New OleDbDataAdapter(sql, cnndv)
        ' The filled table feeds the report dataset named dsdonvi, so that name must match the
        ' dataset declared inside the .rdlc file.
        adp.Fill(tbl)

        Me.ReportViewer1.Reset()
        Me.ReportViewer1.ProcessingMode = Microsoft.Reporting.WinForms.ProcessingMode.Local
        Me.ReportViewer1.LocalReport.DataSources.Clear()
        Dim reportDataSource2 As New Microsoft.Reporting.WinForms.ReportDataSource()
        Me.ReportViewer1.LocalReport.DataSources.Add(New Microsoft.Reporting.WinForms.ReportDataSource("dsdonvi", tbl))
        Me.ReportViewer1.LocalReport.DataSources.Add(reportDataSource2)
        ' With _bieu "05" the report file is _thumuc\b05\dvbc.rdlc.
        Me.ReportViewer1.LocalReport.ReportPath = _thumuc + "\b" + _bieu + "\dvbc.rdlc"
        Dim parameters As New List(Of ReportParameter)()
        Dim parameter As ReportParameter = Nothing
        parameter = New ReportParameter("thoigian", Chinh.Lky.Text)
        parameters.Add(parameter)
        parameter = New ReportParameter("bieuso", "Biểu số " + _bieu + "/2019")
        parameters.Add(parameter)
        ' thoigian takes the period text from Chinh.Lky; with _bieu "05", bieuso reads "Biểu số
        ' 05/2019".
        ReportViewer1.LocalReport.SetParameters(parameters)
        ReportViewer1.RefreshReport()
        cnndv.Close()
        adp.Dispose()
    End Sub

    Private Sub donvibc_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ReportViewer1.Reset()
    End Sub

    Private Sub Bthoat_Click(sender As Object, e As EventArgs) Handles Bthoat.Click
        Me.Close()
    End Sub
End Class
