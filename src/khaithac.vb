' A Windows form that builds a summary report for a chosen period. The run button empties the
' tongdata table in the _fdata database, then copies in rows from the hdata and/or tdata tables of
' each monthly file that exists, filtered by optional unit and article codes. It then groups those
' rows by article, chapter or unit and sums columns C3 onward, sending the result either to an
' Excel workbook or to a local RDLC report with heading parameters. The lookup buttons open the
' tracuu and tradl dialogs and read the chosen code back through the shared _xgiatri, and the
' radio buttons switch between a free month range and a single-year choice.
Imports System.Data.OleDb
Imports System.IO
Imports Microsoft.Reporting.WinForms
Public Class khaithac
    Private Sub Bthoat_Click(sender As Object, e As EventArgs) Handles Bthoat.Click
        Me.Close()
    End Sub

    Private Sub Bthuchien_Click(sender As Object, e As EventArgs) Handles Bthuchien.Click
        Dim TNam, DNam, TThang, DThang, vnam As Integer
        Dim muutieu, maso, tencot As String
        vnam = 0 : muutieu = ""
        ' In VB an empty Text equals Nothing, so a blank box leaves its value at 0, and the period
        ' check below rejects it. Non-numeric text gives 0 as well.
        If Ttunam.Text <> Nothing Then Integer.TryParse(Ttunam.Text, TNam)
        If Tdennam.Text <> Nothing Then Integer.TryParse(Tdennam.Text, DNam)
        If Ttuthang.Text <> Nothing Then Integer.TryParse(Ttuthang.Text, TThang)
        If Tdenthang.Text <> Nothing Then Integer.TryParse(Tdenthang.Text, DThang)
        If mnam.Text <> Nothing Then Integer.TryParse(mnam.Text, vnam)
        ' A year typed in mnam overrides the range boxes, and the month comes from characters
        ' 12–13 of the checked radio button's name; for example, "RadioButton13" gives 13.
        ' RadioButton1 gives 1, but its handler clears mnam, so this block never runs in that
        ' mode.
        If vnam > 0 Then 'in theo nam
            TNam = vnam : DNam = vnam
            For Each co In GroupBox1.Controls.OfType(Of RadioButton)()
                If co.Checked Then
                    TThang = CInt(Mid(co.Name, 12, 2))
                    DThang = TThang : Exit For
                End If
            Next
        End If
        ' Months up to 14 are accepted because the radio buttons supply 13 and 14 as whole-period
        ' codes. In the same year a start month above the end month passes this check, but the
        ' month loop then runs zero times and tongdata stays empty.
        If TThang < 1 Or DThang < 1 Or TThang > 14 Or DThang > 14 Or TNam < 2019 Or DNam < TNam Then
            MsgBox("Xem lại kỳ thống kê!- Kết quả sẽ không chính xác")
        Else

            Dim conn As New OleDbConnection
            Dim cmd As New OleDbCommand
            Dim sqlstr As String = ""
            conn = New OleDbConnection(_fdata)
            conn.Open() 'mo ket noi du lieu
            ' Clearing tongdata first means the totals come only from the files read in this run.
            sqlstr = "delete from tongdata"
            cmd = New OleDbCommand(sqlstr, conn) ' mo doi tuong viet cau lenh
            cmd.ExecuteNonQuery()
            ' The " True " base lets each optional filter be appended as " and ...". OleDb
            ' placeholders are positional, so the parameters below must be added in the same
            ' dv-then-dl order; the "@dv" and "@dl" names play no part in matching.
            Dim dieukien As String = " True "
            If Tdonvi.Text <> Nothing Then dieukien = dieukien & " and dv=?"
            If Tdieuluat.Text <> Nothing Then dieukien = dieukien & " and dl=?"
            Dim t1, path1, t2 As String
            path1 = _thumuc & "data\B" & _bieu
            Dim DThangO As Integer
            For nam = TNam To DNam
                Dim kiemtra As Boolean
                ' The first year starts at the chosen month and later years start at 1, while only
                ' the last year stops at DThang. For example, 11/2023 to 02/2024 reads months 11
                ' and 12 of 2023, then 1 and 2 of 2024.
                If nam <> TNam Then TThang = 1
                If nam = DNam Then DThangO = DThang Else DThangO = 12
                For thang = TThang To DThangO
                    ' The file suffix is the month followed by the year minus 2000, and months
                    ' below 10 are padded. For example, 3/2024 gives "0324" and the path
                    ' data\B<_bieu>0324.t<_xdonvi>, while year mode with month 13 in 2024 gives
                    ' "1324".
                    t2 = thang.ToString & LTrim((nam - 2000).ToString)
                    If thang < 10 Then t2 = "0" + LTrim(thang.ToString) + LTrim((nam - 2000).ToString)
                    kiemtra = File.Exists(path1 & t2 & ".t" & _xdonvi)
                    If kiemtra Then
                        ' Any level text other than "Cấp tỉnh" copies hdata, and any text other
                        ' than "Cấp huyện" copies tdata, so a blank level copies both tables.
                        If Ccap.Text <> "Cấp tỉnh" Then
                            ' The IN clause reads the table straight from the monthly file, and
                            ' SELECT * needs its columns to line up with those of tongdata.
                            t1 = "INSERT INTO tongdata select * from [hdata] in '" & path1 & t2 & ".t" & _xdonvi & "' where " & dieukien
                            cmd = New OleDbCommand(t1, conn) ' mo doi tuong viet cau lenh
                            If Tdonvi.Text <> Nothing Then cmd.Parameters.AddWithValue("@dv", Tdonvi.Text)
                            If Tdieuluat.Text <> Nothing Then cmd.Parameters.AddWithValue("@dl", Tdieuluat.Text)
                            cmd.ExecuteNonQuery()
                        End If
                        If Ccap.Text <> "Cấp huyện" Then
                            t1 = "INSERT INTO tongdata select * from [tdata] in '" & path1 & t2 & ".t" & _xdonvi & "' where " & dieukien
                            cmd = New OleDbCommand(t1, conn) ' mo doi tuong viet cau lenh
                            If Tdonvi.Text <> Nothing Then cmd.Parameters.AddWithValue("@dv", Tdonvi.Text)
                            If Tdieuluat.Text <> Nothing Then cmd.Parameters.AddWithValue("@dl", Tdieuluat.Text)
                            cmd.ExecuteNonQuery()
                        End If
                    End If
                Next
            Next
            ' conn is left closed for the report branch; OleDbDataAdapter.Fill opens a closed
            ' connection itself and closes it again.
            conn.Close()
            cmd.Dispose()
            ' In every grouping, cot2 is the group key and cot1 is its first matching description.
            ' The article grouping uses a left join, so codes missing from dl still appear with an
            ' empty cot1. The chapter and unit groupings use inner joins, which drop rows that
            ' have no match.
            Select Case ckieuin.Text
                Case "In theo điều luật", "In theo điều luật excel"
                    t1 = "select [tongdata].dl as cot2,first([dl].noidung) AS cot1"
                    t2 = " from [tongdata] left join [" & _thumuc & "chung\chung.mdb].[dl] on [tongdata].dl=dl.ma group by [tongdata].dl"
                    maso = "Tội danh"
                    tencot = "Điều luật"
                Case "In theo chương"
                    t1 = "select [vdl].ch as cot2,first(vdl.tench) AS cot1"
                    t2 = " from [tongdata] inner join [" & _thumuc & "chung\chung.mdb].[vdl] on [tongdata].dl=[vdl].ma group by [vdl].ch"
                    maso = "Tên chương"
                    tencot = "Chương"
                Case Else
                    t1 = "select [tongdata].dv as cot2,first(dsdv.noidung) AS cot1"
                    t2 = " from tongdata INNER JOIN dsdv ON [tongdata].dv = [dsdv].ma GROUP BY [tongdata].dv"
                    maso = "Đơn vị"
                    tencot = "Mã đơn vị"
            End Select
            ' Adds one sum per data column. For example, _sltruong = 3 appends sum(C3), sum(C4)
            ' and sum(C5), each aliased to its own column name.
            For t = 3 To _sltruong + 2
                t1 = t1 & ",sum(C" & t.ToString & ") as C" & t.ToString
            Next
            ' SELECT ... INTO writes the grouped rows to a sheet named tonghop in a new workbook,
            ' with ".xlsx" appended to the typed name. Any error, whether from an existing file or
            ' a bad path, shows the same message.
            If ckieuin.Text = "In theo điều luật excel" Then
                Dim tenfile As String = InputBox("Tên file Excel bao gồm cả thư mục", "Chuyển dữ liệu ra File Excel theo đơn vị")
                conn = New OleDbConnection(_fdata) : conn.Open()
                Try
                    t1 = t1 & " INTO [Excel 12.0 Xml;DATABASE=" & tenfile & ".xlsx;HDR=Yes;].[tonghop] " & t2
                    cmd = New OleDbCommand(t1, conn) ' mo doi tuong viet cau lenh
                    cmd.ExecuteNonQuery()
                    MsgBox("Đã thực hiện xong!")
                Catch ex As Exception
                    MsgBox("Tên file không hợp lệ hoặc đã tồn tại!")
                End Try
                conn.Close()
                cmd.Dispose()
            Else
                t1 = t1 & t2
                ' The table is bound under the name "DataSet1", which the bcchuan.rdlc report must
                ' use for its dataset.
                Dim orDt As New DataTable
                Dim orDa As New OleDbDataAdapter(t1, conn)
                orDa.Fill(orDt)
                ReportViewer1.Reset()
                ReportViewer1.ProcessingMode = ProcessingMode.Local
                ReportViewer1.LocalReport.DataSources.Clear()
                Dim reportDataSource2 As New ReportDataSource()
                ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("DataSet1", orDt))
                ReportViewer1.LocalReport.DataSources.Add(reportDataSource2)
                Dim lstParam As List(Of ReportParameter) = New List(Of ReportParameter)
                Dim oParam As ReportParameter
                ' ReportPath is set before SetParameters, because parameters are checked against
                ' the loaded report definition.
                ReportViewer1.LocalReport.ReportPath = _thumuc & "\b" & _bieu & "\bcchuan.rdlc"

                oParam = New ReportParameter("nguoilap", _lapbieu)
                lstParam.Add(oParam)
                oParam = New ReportParameter("lanhdao", _lanhdao)
                lstParam.Add(oParam)
                oParam = New ReportParameter("tnguoilap", _tlapbieu)
                lstParam.Add(oParam)
                oParam = New ReportParameter("tlanhdao", _tlanhdao)
                lstParam.Add(oParam)

                oParam = New ReportParameter("ngayky", "")
                lstParam.Add(oParam)
                oParam = New ReportParameter("bieuso", "Biểu số " & _bieu & "/2019")
                lstParam.Add(oParam)
                oParam = New ReportParameter("tieude", _tenbieu)
                lstParam.Add(oParam)
                oParam = New ReportParameter("coquan", _xcoquan & " " & _xtendonvi)
                lstParam.Add(oParam)
                ' In year mode, code 13 prints as a six-month period and any other code as twelve
                ' months. In range mode the period text is rebuilt from the boxes exactly as they
                ' were typed.
                If vnam > 0 Then
                    If DThang = 13 Then oParam = New ReportParameter("thoigian", "6 tháng " & Str(TNam)) Else oParam = New ReportParameter("thoigian", "12 tháng " & Str(TNam))
                    muutieu = ""
                Else
                    oParam = New ReportParameter("thoigian", "Từ tháng " & Ttuthang.Text + "/" & Ttunam.Text + " đến tháng " & Tdenthang.Text + "/" & Tdennam.Text)
                End If
                lstParam.Add(oParam)
                ' The subheading starts with the level text, or " Hai cấp" when the level is
                ' blank. It then adds the unit code and the article code followed by the trimmed
                ' result of htracuu for that code.
                If Ccap.Text <> Nothing Then
                    muutieu = muutieu & "." & Ccap.Text
                Else
                    muutieu = muutieu & " Hai cấp" & vbNewLine
                End If
                If Tdonvi.Text <> Nothing Then muutieu = muutieu & "Đơn vị " & Tdonvi.Text & vbNewLine
                If Tdieuluat.Text <> Nothing Then muutieu = muutieu & Tdieuluat.Text & "- " & htracuu(Tdieuluat.Text, _fchung, "dl", " 1=1").Trim
                oParam = New ReportParameter("capbaocao", muutieu)
                lstParam.Add(oParam)

                oParam = New ReportParameter("ccot1", maso)
                lstParam.Add(oParam)
                oParam = New ReportParameter("ccot2", tencot)
                lstParam.Add(oParam)

                ReportViewer1.LocalReport.SetParameters(lstParam)
                ReportViewer1.RefreshReport()
                ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
                conn.Close()
                orDa.Dispose()
                orDt.Dispose()

            End If
            ' Close has no effect on a connection that is already closed, so this repeat after
            ' both branches leaves either path in the same state.
            conn.Close()
            cmd.Dispose()
        End If
    End Sub
    Private Sub Bkhaithac_Click(sender As Object, e As EventArgs) Handles Bkhaithac.Click
        ' _bang tells the lookup dialog which table to use: haicap by default, tdata or hdata for
        ' a specific level. Unlike Button1_Click, this handler does not clear _xgiatri, so Tdonvi
        ' receives whatever value it holds when the dialog closes.
        _bang = "haicap"
        If Ccap.Text = "Cấp tỉnh" Then _bang = "tdata"
        If Ccap.Text = "Cấp huyện" Then _bang = "hdata"
        tracuu.ShowDialog()
        Tdonvi.Text = _xgiatri
    End Sub

    Private Sub khaithac_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The default grouping is by article, which matches the first Select Case branch in
        ' Bthuchien_Click.
        ckieuin.Text = "In theo điều luật"
        ReportViewer1.Reset()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        _xgiatri = ""
        tradl.ShowDialog()
        Tdieuluat.Text = _xgiatri
    End Sub

    ''' <summary>
    ''' Only digits and Backspace reach the box; any other key is marked handled and discarded. The
    ''' three handlers that follow repeat this rule for the other period boxes.
    ''' </summary>
    Private Sub Ttuthang_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Ttuthang.KeyPress
        If e.KeyChar <> ControlChars.Back Then
            If Char.IsNumber(e.KeyChar) Then
            Else
                e.Handled = True
            End If

        End If
    End Sub
    Private Sub Ttunam_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Ttunam.KeyPress
        If e.KeyChar <> ControlChars.Back Then
            If Char.IsNumber(e.KeyChar) Then
            Else
                e.Handled = True
            End If

        End If
    End Sub
    Private Sub Tdenthang_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Tdenthang.KeyPress
        If e.KeyChar <> ControlChars.Back Then
            If Char.IsNumber(e.KeyChar) Then
            Else
                e.Handled = True
            End If

        End If
    End Sub
    Private Sub Tdennam_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Tdennam.KeyPress
        If e.KeyChar <> ControlChars.Back Then
            If Char.IsNumber(e.KeyChar) Then
            Else
                e.Handled = True
            End If

        End If
    End Sub

    ''' <summary>
    ''' The free-range mode enables the gcong boxes and clears mnam, so vnam parses as 0 and the
    ''' typed range is used.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        gcong.Enabled = True : mnam.Enabled = False : mnam.Text = ""
    End Sub

    ''' <summary>
    ''' The whole-period modes clear the range boxes and enable the year box; the month code 13 or
    ''' 14 is then read from the button name.
    ''' </summary>
    Private Sub RadioButton13_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton13.CheckedChanged
        gcong.Enabled = False : Ttuthang.Text = "" : Tdenthang.Text = "" : Ttunam.Text = "" : Tdennam.Text = "" : mnam.Enabled = True
    End Sub

    Private Sub RadioButton14_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton14.CheckedChanged
        gcong.Enabled = False : Ttuthang.Text = "" : Tdenthang.Text = "" : Ttunam.Text = "" : Tdennam.Text = "" : mnam.Enabled = True
    End Sub
End Class
