' Loads every row of the table or view named by _bang through OLE DB and shows it in a local RDLC
' report. The report file is chosen by _thumuc and _bieu, and its header parameters are filled
' from shared values and the date box. Load prepares the date text and clears the viewer, Button1
' builds the report, and Button2 closes the form.
Imports Microsoft.Reporting.WinForms
Imports Microsoft.Reporting

Imports System.Data.OleDb
Public Class baocao
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim _ketnoi As New OleDbConnection
        Dim _strsql As String
        Dim Truyvan As OleDbDataAdapter
        Dim ds As DataTable
        ' The query takes all columns of whatever name _bang holds, so that name must exist in the
        ' database behind _fdata.
        _strsql = "select * from " & _bang
        _ketnoi.ConnectionString = _fdata
        _ketnoi.Open()
        ds = New DataTable
        Truyvan = New OleDbDataAdapter(_strsql, _ketnoi)
        Truyvan.Fill(ds)
        ' Reset drops any earlier report definition, so repeated clicks can apply a new ReportPath
        ' and parameters.
        ReportViewer1.Reset()
        ReportViewer1.ProcessingMode = ProcessingMode.Local
        ReportViewer1.LocalReport.DataSources.Clear()
        ' ghep noi du lieu
        Dim _data As New ReportDataSource
        ' "DataSet1" must match the dataset name declared in bcchuan.rdlc, or the report finds no
        ' rows.
        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("DataSet1", ds))
        ' ds chau vao
        ReportViewer1.LocalReport.DataSources.Add(_data)
        ' For example, with _bieu "5" the file is _thumuc\b5\bcchuan.rdlc.
        ReportViewer1.LocalReport.ReportPath = _thumuc & "\b" & _bieu & "\bcchuan.rdlc"
        Dim reportParams As List(Of ReportParameter) = New List(Of ReportParameter)
        ' thêm tham số dạng danh sách
        Dim myParams As ReportParameter = Nothing
        'khai báo mảng myParams là class từ nguồn tham số cần báo cáo (lấy từ module)
        myParams = New ReportParameter("tieude", _tenbieu)
        ' tên tham số cho đúng với mẫu đã báo cáo              
        reportParams.Add(myParams)
        ' thêm tham số vào danh sách
        myParams = New ReportParameter("coquan", _xcoquan & " " & _xtendonvi)
        reportParams.Add(myParams)
        myParams = New ReportParameter("thoigian", _tgthongke)
        reportParams.Add(myParams)
        ' The label always ends in "/2019", so _bieu "5" gives "Biểu số 5/2019".
        myParams = New ReportParameter("bieuso", "Biểu số " & _bieu & "/2019")
        reportParams.Add(myParams)
        myParams = New ReportParameter("nguoilap", _lapbieu)
        reportParams.Add(myParams)
        myParams = New ReportParameter("lanhdao", _lanhdao)
        reportParams.Add(myParams)
        myParams = New ReportParameter("tnguoilap", _tlapbieu)
        reportParams.Add(myParams)
        myParams = New ReportParameter("tlanhdao", _tlanhdao)
        reportParams.Add(myParams)
        myParams = New ReportParameter("ngayky", Tngaybc.Text)
        reportParams.Add(myParams)

        myParams = New ReportParameter("ccot1", "Tội danh")
        reportParams.Add(myParams)
        myParams = New ReportParameter("ccot2", "Điều luật")
        reportParams.Add(myParams)

        Dim _tencapbc As String = ""
        ' If _bang is none of the three view names, capbaocao is passed as an empty string.
        If _bang = "vtinh" Then _tencapbc = "Thống kê cấp tỉnh"
        If _bang = "vhuyen" Then _tencapbc = "Thống kê cấp huyện"
        If _bang = "vhaicap" Then _tencapbc = "Thống kê cấp tỉnh + huyện"

        myParams = New ReportParameter("capbaocao", _tencapbc)
        reportParams.Add(myParams)

        ' Every parameter name above must be declared in the report file.
        ReportViewer1.LocalReport.SetParameters(reportParams)
        ReportViewer1.RefreshReport()
        ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
        ' The rows were already copied into ds by Fill, so the connection is closed only after the
        ' report is built.
        _ketnoi.Close()
        Truyvan.Dispose()
        ds.Dispose()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub baocao_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The place name is followed by today's date as day/month/four-digit year, and Button1
        ' passes this text as the ngayky parameter.
        Tngaybc.Text = _xdiadanh & ", ngày " & Date.Now.ToString("dd/MM/yyyy")
        ReportViewer1.Reset()
    End Sub
End Class
