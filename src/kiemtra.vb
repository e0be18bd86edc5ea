' Checks the rows of the table named in _bang against fixed rules and against the rule list in
' _mqt, writing each fault to the table inloi, then shows the faults as a local report or as a
' text file opened in Notepad. thloi always empties and refills inloi, then reloads the grid
' through loadluoi, so both output buttons show fresh results. The grid places dv in column 0, dl
' in column 1, c3 to c(_sltruong+2) in columns 2 to _sltruong+1, and id in column _sltruong+2. The
' save and delete buttons rely on this layout and call loadluoi afterwards.
Imports System.Data.OleDb
Imports System.IO
Public Class kiemtra
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Close()
    End Sub

    ''' <summary>
    ''' Runs the check first, then binds inloi, sorted by unit code, to the report under the name
    ''' "DataSet1", which is the dataset name the report definition looks up.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        'Thong ke loi
        thloi()
        Dim cnKT As New OleDbConnection
        Dim daKT As New OleDbDataAdapter
        Dim dtKT As New DataTable
        'In bao cao
        cnKT = New OleDbConnection(_fdata)
        cnKT.Open()
        daKT = New OleDbDataAdapter("select * from inloi order by dv", cnKT)
        daKT.Fill(dtKT)
        ReportViewer1.Reset()
        ReportViewer1.ProcessingMode = Microsoft.Reporting.WinForms.ProcessingMode.Local
        ReportViewer1.LocalReport.DataSources.Clear()
        Dim rds As New Microsoft.Reporting.WinForms.ReportDataSource()
        ReportViewer1.LocalReport.DataSources.Add(New Microsoft.Reporting.WinForms.ReportDataSource("DataSet1", dtKT))
        ReportViewer1.LocalReport.DataSources.Add(rds)
        ' The path is built by plain concatenation, so _bieu "01" gives _thumuc followed by
        ' \b01\inloi.rdlc.
        ReportViewer1.LocalReport.ReportPath = _thumuc & "\b" & _bieu & "\inloi.rdlc"
        Dim parameters As New List(Of Microsoft.Reporting.WinForms.ReportParameter)
        Dim parameter As Microsoft.Reporting.WinForms.ReportParameter = Nothing
        parameter = New Microsoft.Reporting.WinForms.ReportParameter("kythongke", Chinh.Lky.Text) : parameters.Add(parameter)
        parameter = New Microsoft.Reporting.WinForms.ReportParameter("bieuso", "Biểu số " & _bieu & "/2019") : parameters.Add(parameter)
        Dim capbaocao As String = ""
        ' When _bang matches none of the three names, capbaocao stays empty. The three names
        ' differ, so at most one assignment applies.
        If _bang = "hdata" Then capbaocao = "Thống kê cấp huyện"
        If _bang = "tdata" Then capbaocao = "Thống kê cấp tỉnh"
        If _bang = "haicap" Then capbaocao = "Thống kê cấp tỉnh + huyện"
        parameter = New Microsoft.Reporting.WinForms.ReportParameter("capbaocao", capbaocao) : parameters.Add(parameter)
        ' This comes after ReportPath, because LocalReport can only set parameters once it knows
        ' the report definition.
        ReportViewer1.LocalReport.SetParameters(parameters)
        ReportViewer1.RefreshReport()
        daKT.Dispose()
        dtKT.Dispose()
        cnKT.Close()
    End Sub

    Private Sub kiemtra_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ReportViewer1.Reset()
        Dsquitac(_fchung, "quitac" & _bieu)
    End Sub
    ''' <summary>
    ''' Rebuilds inloi in a fixed order: unknown unit codes, unknown article codes, duplicate dv/dl
    ''' pairs, then one pass for each rule in _mqt. A row that breaks several checks appears once
    ''' for each check.
    ''' </summary>
    Sub thloi()
        Dim cnKT As New OleDbConnection
        Dim cmKT As New OleDbCommand
        Dim str As String
        Dim i As Integer
        cnKT = New OleDbConnection(_fdata)
        cnKT.Open()
        str = "delete from inloi"
        cmKT = New OleDbCommand(str, cnKT)
        cmKT.ExecuteNonQuery()
        ' The bracketed file path lets this query read table dv from chung.mdb, which is a
        ' separate Access database under _thumuc.
        str = "INSERT INTO inloi(dv,dl,loi) select dv,dl,'Sai mã đơn vị' as loi from [" & _bang & "] where dv not in (select ma from [" & _thumuc & "chung\chung.mdb].[dv])"
        cmKT = New OleDbCommand(str, cnKT)
        cmKT.ExecuteNonQuery()
        str = "INSERT INTO inloi(dv,dl,loi) select dv,dl,'Sai điều luật' as loi from [" & _bang & "] where dl not in (select ma from dl)"
        cmKT = New OleDbCommand(str, cnKT)
        cmKT.ExecuteNonQuery()
        ' A duplicated pair gives one fault row, not one per copy, because the rows are grouped by
        ' dv and dl.
        str = "INSERT INTO inloi(dv,dl,loi) select dv,dl,'Trùng điều luật' as loi from [" & _bang & "] group by dv,dl having count(id)>1"
        cmKT = New OleDbCommand(str, cnKT)
        cmKT.ExecuteNonQuery()
        ' Each _mqt entry is used verbatim as the WHERE condition and also as the fault text, with
        ' quotes doubled to fit the literal. For example, c3>c4 is recorded for every row where c3
        ' exceeds c4. When _slqt is 0 the loop is skipped. This INSERT has no column list, so it
        ' depends on inloi's columns being dv, dl, loi in that order.
        For i = 0 To _slqt - 1
            str = "INSERT INTO inloi select dv,dl,'" & Replace(_mqt(i), "'", "''") & "' as loi from [" & _bang & "] where " & _mqt(i)
            cmKT = New OleDbCommand(str, cnKT)
            cmKT.ExecuteNonQuery()
        Next
        cmKT.Dispose()
        cnKT.Close()
        loadluoi()
    End Sub
    ''' <summary>
    ''' Runs the same check, then overwrites test.txt in _thumuc with one line per fault. The writer
    ''' is flushed and closed before Notepad starts, so the file is complete when it opens.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        thloi()

        Dim cmKT As New OleDbCommand
        Dim cnKT As New OleDbConnection
        Dim readKT As OleDbDataReader

        cnKT.ConnectionString = _fdata
        cnKT.Open()

        Dim L_tep As StreamWriter
        L_tep = My.Computer.FileSystem.OpenTextFileWriter(_thumuc & "test.txt", False)

        L_tep.WriteLine("KẾT QUẢ KIỂM TRA DỮ LIỆU")
        L_tep.WriteLine("Biểu số " & _bieu & "; Kỳ " & Chinh.Lky.Text)

        Using cnKT
            cmKT = New OleDbCommand("SELECT * FROM inloi order by dv", cnKT)
            readKT = cmKT.ExecuteReader
            Do While (readKT.Read = True)
                L_tep.WriteLine("Đơn vị: " & readKT("dv").ToString & "; Điều luật: " & readKT("dl").ToString & " ----   " & readKT("loi").ToString)
            Loop
            readKT.Close()
        End Using

        cnKT.Close()
        cmKT.Dispose()
        L_tep.Flush()
        L_tep.Close()
        ' Quoted, so that a folder with spaces (and, under Mono, a backslash) reaches Notepad whole.
        System.Diagnostics.Process.Start("notepad.exe", """" & _thumuc & "test.txt""")
    End Sub

    ''' <summary>
    ''' Builds the column list from _sltruong. For example, 2 gives "select dv,dl,c3 as c3,c4 as
    ''' c4,id from" _bang, which puts id in grid column 4.
    ''' </summary>
    Sub loadluoi()
        Dim cn As New OleDbConnection
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim str As String
        Dim i As Integer

        cn = New OleDbConnection(_fdata)
        cn.Open()
        str = ""
        str = "select dv,dl"
        For i = 3 To _sltruong + 2
            str = str & ",c" & i.ToString & " as c" & i.ToString
        Next
        str = str & ",id from " & _bang
        da = New OleDbDataAdapter(str, cn)
        da.Fill(ds, _bang)
        ' An empty table unbinds the grid, so that no deleted record stays on screen.
        If ds.Tables(_bang).Rows.Count > 0 Then
            Luoimoi(dluoi)
            dluoi.DataSource = ds.Tables(_bang)
            dluoi.Columns(0).Frozen = True
            dluoi.Columns(1).Frozen = True
            ' The id column is read-only because the save and delete buttons use it to find the
            ' record.
            dluoi.Columns(_sltruong + 2).ReadOnly = True
            dluoi.Columns(_sltruong + 2).DefaultCellStyle.BackColor = Color.AntiqueWhite
            dluoi.Columns(0).DefaultCellStyle.BackColor = Color.AntiqueWhite
            dluoi.Columns(1).DefaultCellStyle.BackColor = Color.AntiqueWhite
            dluoi.ColumnHeadersDefaultCellStyle.BackColor = Color.AntiqueWhite
        Else
            dluoi.DataSource = Nothing
        End If
        da.Dispose()
        ds.Dispose()
        cn.Close()
    End Sub


    ''' <summary>
    ''' Saves the current grid row. A row with an id is updated and a row without one is inserted.
    ''' OleDb binds "?" placeholders by position, so the parameters are added as dv, dl, then the
    ''' giatri values. With _sltruong 2, an update has five parameters: dv, dl, C3, C4, id.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim row As DataGridViewRow
        Dim du As String
        Dim cm As New OleDbCommand
        Dim cn As OleDbConnection
        Dim id As String = ""
        Dim i As Integer
        Dim giatri As New List(Of Object)

        row = dluoi.Rows(dluoi.CurrentRow.Index)
        cn = New OleDbConnection(_fdata)
        cn.Open()

        ' A DBNull id becomes an empty string here, so an unsaved grid row takes the insert
        ' branch.
        id = row.Cells(_sltruong + 2).Value.ToString
        If (id <> vbNullString) Then
            du = "update " & _bang & " set dv=?,dl=?"

            For i = 3 To _sltruong + 2
                du = du & ",C" & i.ToString & "=?"
                giatri.Add(row.Cells(i - 1).Value)
            Next
            du = du & " where id = ?"
            giatri.Add(row.Cells(_sltruong + 2).Value)
        Else
            du = "insert into " & _bang & "(dv,dl"

            For i = 3 To _sltruong + 2
                du = du & ",C" & i.ToString
            Next
            du = du & ") values (?,?"

            For i = 3 To _sltruong + 2
                ' Only on insert are blank value cells stored as 0. On update they pass through
                ' unchanged.
                If (row.Cells(i - 1).Value.ToString = vbNullString) Then
                    giatri.Add(0)
                Else
                    giatri.Add(row.Cells(i - 1).Value)
                End If
                du = du & ",?"
            Next
            du = du & ")"
        End If
        Try
            cm = New OleDbCommand(du, cn)
            cm.Parameters.AddWithValue("?", row.Cells(0).Value.ToString)
            cm.Parameters.AddWithValue("?", row.Cells(1).Value.ToString)
            For Each v As Object In giatri
                cm.Parameters.AddWithValue("?", v)
            Next
            cm.ExecuteNonQuery()
            MsgBox("Một bản ghi đã được cập nhật!")
        Catch ex As Exception
            MsgBox("Dữ liệu chưa hợp lệ!")
        End Try

        cn.Close()
        cm.Dispose()
        loadluoi()
    End Sub

    ''' <summary>
    ''' Deletes by id. A row without an id has never been saved, so nothing happens and the grid is
    ''' not reloaded.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim du As String
        Dim id As String = ""
        Dim row As DataGridViewRow
        Dim cm As New OleDbCommand
        Dim cn As OleDbConnection

        row = dluoi.Rows(dluoi.CurrentRow.Index)
        id = row.Cells(_sltruong + 2).Value.ToString
        If (id <> vbNullString) Then
            cn = New OleDbConnection(_fdata)
            cn.Open()
            du = "delete from " & _bang & " where id=?"
            Try
                cm = New OleDbCommand(du, cn)
                cm.Parameters.AddWithValue("?", row.Cells(_sltruong + 2).Value)
                cm.ExecuteNonQuery()
                MsgBox("Một bản ghi đã xóa!")
            Catch ex As Exception
                MsgBox("Dữ liệu chưa hợp lệ!")
            End Try
            cn.Close()
            cm.Dispose()
            loadluoi()
        End If
    End Sub
End Class
