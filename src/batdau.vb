''' <summary>
''' The start dialog: reads the unit's settings and chooses the period file.
''' </summary>
Public Class batdau
    ''' <summary>
    ''' Set only once OK has chosen a valid period. While it stays False, FormClosed ends the whole
    ''' program, so leaving by Bthoat or the window's close box quits.
    ''' </summary>
    Dim daxong As Boolean

    Private Sub batdau_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        daxong = False
        Dim cn As New OleDbConnection(_fchung)
        Dim cm As New OleDbCommand("select * from thongso", cn)
        cn.Open()
        Dim rd As OleDbDataReader = cm.ExecuteReader()
        ' Only the first row of thongso is read. With no row, the unit globals keep whatever they
        ' already held.
        If rd.Read() Then
            _xdonvi = rd("madonvi").ToString
            _xtendonvi = rd("tendonvi").ToString
            _xcoquan = rd("coquan").ToString
            _xdiadanh = rd("diadanh").ToString
            _tenbieu = rd("tenbieu").ToString
            _lapbieu = rd("lapbieu").ToString
            _tlapbieu = rd("tlapbieu").ToString
            _lanhdao = rd("lanhdao").ToString
            _tlanhdao = rd("tlanhdao").ToString
        End If
        rd.Close()
        cn.Close()
    End Sub

    Private Sub Bdongy_Click(sender As Object, e As EventArgs) Handles Bdongy.Click
        ' Val reads the leading number, so empty or non-numeric text gives 0 and fails the range
        ' check below.
        Dim thang As Integer = Val(Tthang.Text)
        Dim nam As Integer = Val(Tnam.Text)
        ' The same bounds as khaithac's: months 1 to 12, 13 = 6 months, 14 = 12 months; from 2019.
        If thang < 1 Or thang > 14 Or nam < 2019 Then
            MsgBox("Xem lại kỳ thống kê!")
            Exit Sub
        End If
        ' The name khaithac reads: two-digit month and the year less 2000.
        Dim tep As String = _thumuc & "data\B" & _bieu & thang.ToString("00") & (nam - 2000).ToString & ".t" & _xdonvi
        ' A period opened for the first time starts as a copy of the template mau.mdb, while an
        ' existing file is reused as it stands.
        If Not File.Exists(tep) Then File.Copy(_thumuc & "data\mau.mdb", tep)
        _fdata = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & tep
        If thang = 13 Then
            _tgthongke = "6 tháng năm " & nam
        ElseIf thang = 14 Then
            _tgthongke = "12 tháng năm " & nam
        Else
            _tgthongke = "Tháng " & thang.ToString("00") & "/" & nam
        End If
        Chinh.Lky.Text = _tgthongke
        Chinh.Lcoquan.Text = _xcoquan & " " & _xtendonvi
        daxong = True
        Me.Close()
    End Sub

    Private Sub Bthoat_Click(sender As Object, e As EventArgs) Handles Bthoat.Click
        Me.Close()
    End Sub

    Private Sub batdau_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Without a period there is nothing to work on.
        If Not daxong Then End
    End Sub
End Class
