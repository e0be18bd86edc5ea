Imports System.Data.OleDb
''' <summary>
''' Form that edits the rows of the table named by _bang through an OleDb connection. It loads dv,
''' dl, the columns C3 to C(_sltruong+2) and id into ds, shows one row at a time in textbox1 to
''' textboxN, and writes inserts, updates and deletes back to the database. After each write it
''' reloads ds with msql. con is opened only around each database call.
''' </summary>
Public Class nhap
    Dim ds As New DataSet
    ''' <summary>
    ''' Zero-based index into ds.Tables(_bang).Rows of the row ShowData displays; every navigation
    ''' and write handler moves it before calling ShowData.
    ''' </summary>
    Dim CurrentRow As Integer
    ''' <summary>
    ''' Select query built once in the load handler; every reload after a write reuses it, so the
    ''' column list stays fixed for the life of the form.
    ''' </summary>
    Dim msql As String
    Dim bgmoi As Boolean = False
    ''' <summary>
    ''' Button2 and Button3 replace this with a fresh connection built from _fdata.
    ''' </summary>
    Dim con As New OleDbConnection
    Private Sub nhap_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'declare data adapter
        Dim da As New OleDbDataAdapter

        ' The title depends on the first two characters of _bang; if none of the three prefixes
        ' matches, the designer title stays.
        If Mid(_bang, 1, 2) = "hd" Then Me.Text = "Thống kê cấp huyện"
        If Mid(_bang, 1, 2) = "td" Then Me.Text = "Thống kê cấp tỉnh"
        If Mid(_bang, 1, 2) = "ha" Then Me.Text = "Thống kê cấp tỉnh + huyện"
        'display data on user interface
        dv.Text = ""
        'kt khoi tao form
        For i As Integer = 1 To _sltruong
            ' Label i captions column C(i+2), so label1 reads "C3": control numbers are offset by
            ' two from column numbers everywhere in this form.
            Me.Controls("label" & i.ToString).Text = "C" & (i + 2)
            Me.Controls("textbox" & i.ToString).Text = ""

        Next
        'GENERATE KEYPRESS EVENT 
        For Each t As Control In Me.Controls
            If TypeOf t Is TextBox Then
                ' Only boxes whose names start with "TextBox" get the digit filter; dv, Tdl and
                ' Tid accept any text.
                If Mid(t.Name, 1, 7) = "TextBox" Then AddHandler t.KeyPress, AddressOf txt_KeyPress

            End If
        Next
        con.ConnectionString = _fdata
        CurrentRow = 0
        con.Open()
        ' With _sltruong = 2 this builds "select dv,dl,c3 as c3,c4 as c4,id from " & _bang.
        ' Because id comes last, it lands at column index _sltruong+2, which the grid handlers
        ' rely on.
        msql = "select dv,dl"
        For i As Integer = 3 To _sltruong + 2
            msql = msql & ",c" & i.ToString & " as c" & i.ToString
        Next
        msql = msql & ",id from " & _bang

        'filling in data set
        da = New OleDbDataAdapter(msql, con)
        ' The table is named after _bang, and every other method reaches it through
        ' ds.Tables(_bang).
        da.Fill(ds, _bang)
        da.Dispose()
        'display data by load event
        ShowData(CurrentRow)
        con.Close()

    End Sub

    ''' <summary>
    ''' Copies row vitri into dv, Tdl, Tid and the numbered boxes, or clears them all when the table
    ''' is empty. An index past the end raises inside the Try and is reported in a message box,
    ''' leaving the fields as they were.
    ''' </summary>
    Private Sub ShowData(vitri As Integer)
        If ds.Tables(_bang).Rows.Count > 0 Then
            Try

                dv.Text = ds.Tables(_bang).Rows(vitri)("dv").ToString
                Tdl.Text = ds.Tables(_bang).Rows(vitri)("dl").ToString
                Tid.Text = ds.Tables(_bang).Rows(vitri)("id").ToString
                For i As Integer = 1 To _sltruong
                    ' The query aliases columns as lowercase "c3" while this reads "C3"; DataRow
                    ' column lookup ignores case, so both match.
                    Me.Controls("textbox" & i.ToString).Text = ds.Tables(_bang).Rows(vitri)("C" & (i + 2).ToString).ToString
                Next
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        Else
            dv.Text = Nothing
            Tdl.Text = Nothing
            Tid.Text = Nothing
            For i As Integer = 1 To _sltruong
                Me.Controls("textbox" & i.ToString).Text = Nothing
            Next
        End If
    End Sub
    '______DIEU HUONG _____________________________________'________
    Private Sub First_Click(sender As Object, e As EventArgs) Handles first.Click
        CurrentRow = 0
        ShowData(CurrentRow)
    End Sub
    Private Sub Previous_Click(sender As Object, e As EventArgs) Handles Previous.Click
        If CurrentRow <> 0 Then
            CurrentRow = CurrentRow - 1
            ShowData(CurrentRow)
        Else
            MsgBox("Bản ghi đầu!")
        End If
    End Sub

    Private Sub Forward_Click(sender As Object, e As EventArgs) Handles Forward.Click
        ' On an empty table Count - 1 is -1, so this branch is skipped and ShowData is called with
        ' index 1, where its empty-table branch clears the fields.
        If CurrentRow = ds.Tables(_bang).Rows.Count - 1 Then
            MsgBox("Bản ghi cuối!")
        Else
            CurrentRow = CurrentRow + 1
            ShowData(CurrentRow)
        End If
    End Sub

    Private Sub Last_Click(sender As Object, e As EventArgs) Handles last.Click
        ' With no rows this sets CurrentRow to -1, and ShowData's empty-table branch clears the
        ' fields without indexing.
        CurrentRow = ds.Tables(_bang).Rows.Count - 1
        ShowData(CurrentRow)
    End Sub

    ''' <summary>
    ''' Enter and Down move focus to the next control in tab order, and Up moves it to the previous
    ''' one, wrapping at the ends and entering nested containers. SuppressKeyPress keeps the key
    ''' from also reaching the focused control.
    ''' </summary>
    Private Sub nhap_down(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' The grid keeps its own keys. SendKeys reaches no window under Mono without a window
        ' manager, so the focus is moved directly.
        If (e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Or e.KeyData = Keys.Up) And Not dluoi.ContainsFocus Then
            e.SuppressKeyPress = True
            Me.SelectNextControl(Me.ActiveControl, e.KeyData <> Keys.Up, True, True, True)
        End If
    End Sub
    ''' <summary>
    ''' Lets only digits and Backspace into the numbered boxes, so a minus sign or decimal point is
    ''' rejected. Text pasted into a box raises no KeyPress and is not filtered here.
    ''' </summary>
    Private Sub txt_KeyPress(ByVal sender As Object, ByVal e As _
   System.Windows.Forms.KeyPressEventArgs)
        ' check the keycode of the pressed key, it is useful
        ' for the keys without char representation for instance
        ' the key for deleting the text
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Back) Then
            ' the key is Back, the char Back has the same code
            Exit Sub
        End If
        If Char.IsNumber(e.KeyChar) Then
            ' nothing to do, let the char enter in the textbox
        Else
            ' stop the key press event handling
            e.Handled = True
        End If

    End Sub
    ''' <summary>
    ''' Saves the form's record: nothing happens while dv is empty; an empty Tid means a record not
    ''' yet in the database, so it is inserted, otherwise the row with that id is updated.
    ''' </summary>
    Private Sub Bghi_Click(sender As Object, e As EventArgs) Handles Bghi.Click

        Dim msql1 As String

        Dim cm As New OleDbCommand
        Dim da1 As New OleDbDataAdapter
        'chuẩn bị ghi
        If dv.Text <> Nothing Then
            If Tid.Text = Nothing Then

                ' With _sltruong = 2 the finished text is "insert into T (dv,dl,C3,C4)
                ' values(?,?,?,?)".
                msql1 = "insert into " & _bang & " (dv,dl"
                For i As Integer = 1 To _sltruong
                    msql1 = msql1 & ",C" & (i + 2).ToString
                Next
                msql1 = msql1 & ") values(?,?"
                For i As Integer = 1 To _sltruong
                    ' Empty boxes are written back as "0" before binding, so after saving the user
                    ' sees 0 in them.
                    If String.IsNullOrEmpty(Me.Controls("textbox" & i.ToString).Text) Then
                        Me.Controls("textbox" & i.ToString).Text = "0"
                    End If
                    msql1 = msql1 & ",?"
                Next
                msql1 = msql1 & ")"
                con.Open()
                Try
                    cm = New OleDbCommand(msql1, con)
                    ' OleDb binds ? markers by position and ignores parameter names, so values
                    ' must be added in the same order as the columns in msql1: dv, dl, then C3
                    ' upward.
                    cm.Parameters.AddWithValue("dv", dv.Text)
                    cm.Parameters.AddWithValue("dl", Tdl.Text)
                    For i As Integer = 1 To _sltruong
                        cm.Parameters.AddWithValue("C" & (i + 2).ToString, Me.Controls("textbox" & i.ToString).Text)
                    Next
                    cm.ExecuteNonQuery()
                    cm.Dispose()
                    ds.Dispose()
                    da1.Dispose()
                    ds.Clear()

                    ' Reload with the same select query so ds matches the database after the
                    ' insert.
                    da1 = New OleDbDataAdapter(msql, con)
                    da1.Fill(ds, _bang)
                    da1.Dispose()
                Finally
                    con.Close()
                End Try
                ' After an insert the form shows the last row of the reloaded table.
                CurrentRow = ds.Tables(_bang).Rows.Count - 1
                ShowData(CurrentRow)
            Else
                msql1 = "update " & _bang & " set dv=?,dl=?"

                For i As Integer = 1 To _sltruong
                    If String.IsNullOrEmpty(Me.Controls("textbox" & i.ToString).Text) Then
                        Me.Controls("textbox" & i.ToString).Text = "0"
                    End If
                    msql1 = msql1 & ",C" & (i + 2).ToString & "=?"
                Next
                ' Example with _sltruong = 1 and Tid "7": "update T set dv=?,dl=?,C3=? where
                ' id=7".
                msql1 = msql1 & " where id=" & Tid.Text
                con.Open()
                Try
                    cm = New OleDbCommand(msql1, con)
                    cm.Parameters.AddWithValue("dv", dv.Text)
                    cm.Parameters.AddWithValue("dl", Tdl.Text)
                    For i As Integer = 1 To _sltruong
                        cm.Parameters.AddWithValue("C" & (i + 2).ToString, Me.Controls("textbox" & i.ToString).Text)
                    Next
                    cm.ExecuteNonQuery()
                    cm.Dispose()
                    ds.Dispose()

                    da1.Dispose()
                    ds.Clear()

                    da1 = New OleDbDataAdapter(msql, con)
                    da1.Fill(ds, _bang)
                    da1.Dispose()
                Finally
                    con.Close()
                End Try
                ' CurrentRow is left as it was, so the same index is shown again from the reloaded
                ' data.
                ShowData(CurrentRow)
            End If
        End If
    End Sub
    'Kiểm tra đơn vị nhập vào
    Private Sub dv_TextChanged(sender As Object, e As EventArgs) Handles dv.TextChanged
        ' Ltendv shows the trimmed result of htracuu for the typed value and is refreshed on every
        ' change of dv.
        Ltendv.Text = htracuu(dv.Text, _fchung, "dv", "1=1").Trim
    End Sub

    Private Sub dv_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles dv.Validating
        ' An empty dv opens tracuu and takes whatever it leaves in _xgiatri; clearing _xgiatri
        ' first keeps a value from an earlier lookup from being copied in.
        If dv.Text.Trim = Nothing Then
            _xgiatri = ""
            tracuu.ShowDialog()
            dv.Text = _xgiatri
        Else
            Ltendv.Text = htracuu(dv.Text, _fchung, "dv", "1=1").Trim
            If Ltendv.Text = Nothing Then
                MsgBox("Nhập không đúng đơn vị!")
                ' A value htracuu returns nothing for cancels validation, so focus stays in dv.
                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub Tdl_TextChanged(sender As Object, e As EventArgs) Handles Tdl.TextChanged
        If _bang = "tdata" Then
            Ltendl.Text = htracuu(Tdl.Text, _fchung, "dl", " 1=1").Trim
        Else
            Ltendl.Text = htracuu(Tdl.Text, _fchung, "dl", " 1=1").Trim

        End If
    End Sub

    Private Sub Tdl_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Tdl.Validating
        ' Same pattern as dv_Validating, using tradl and the dl lookup.
        If Tdl.Text.Trim = Nothing Then
            _xgiatri = ""
            tradl.ShowDialog()
            Tdl.Text = _xgiatri
        Else
            Ltendl.Text = htracuu(Tdl.Text, _fchung, "dl", " 1=1").Trim
            If Ltendl.Text = Nothing Then
                MsgBox("Nhập không đúng điều luật!")
                e.Cancel = True
            Else
                ' Duplicate check against the cached rows, ignoring trailing spaces: a row with
                ' the same dv and dl counts when the form holds an unsaved record or the match is
                ' a different row. When the record shown is row 3 and it matches itself, ix =
                ' CurrentRow and Tid is set, so nothing is reported.
                For ix As Integer = 0 To ds.Tables(_bang).Rows.Count - 1
                    If RTrim(ds.Tables(_bang).Rows(ix)("dv").ToString) = RTrim(dv.Text) And RTrim(ds.Tables(_bang).Rows(ix)("dl").ToString) = RTrim(Tdl.Text) Then
                        If Tid.Text = Nothing Or ix <> CurrentRow Then
                            MsgBox("Đã nhập điều luật này rồi!")
                            ' Only an unsaved record is blocked; editing an existing one into a
                            ' duplicate just warns.
                            If Tid.Text = Nothing Then e.Cancel = True
                            Exit For
                        End If
                    End If
                Next
            End If
        End If
    End Sub

    Private Sub Bshowdata_Click(sender As Object, e As EventArgs) Handles Bshowdata.Click
        ' The grid opens only when there is data and the form holds a saved record; Button2,
        ' Button3 and Button1 reopen it through this handler, so they meet the same condition.
        If ds.Tables(_bang).Rows.Count > 0 And Tid.Text <> Nothing Then

            Luoimoi(dluoi)
            dluoi.DataSource = ds.Tables(_bang)
            ' Columns 0 and 1 are dv and dl. Column _sltruong+2 is id, which is made read-only;
            ' with _sltruong = 2 that is index 4.
            dluoi.Columns(0).Frozen = True
            dluoi.Columns(1).Frozen = True
            dluoi.Columns(_sltruong + 2).ReadOnly = True
            dluoi.Columns(_sltruong + 2).DefaultCellStyle.BackColor = Color.AntiqueWhite
            dluoi.Columns(0).DefaultCellStyle.BackColor = Color.AntiqueWhite
            dluoi.Columns(1).DefaultCellStyle.BackColor = Color.AntiqueWhite

            dluoi.ColumnHeadersDefaultCellStyle.BackColor = Color.AntiqueWhite

            thung.Visible = True

            dluoi.Focus()
        Else
            MsgBox("Không có dữ liệu hoặc chưa ghi lại thông tin")
        End If
    End Sub

    Private Sub bthungt_Click(sender As Object, e As EventArgs)
        CurrentRow = dluoi.CurrentRow.Index


        ShowData(CurrentRow)
        thung.Visible = False
    End Sub

    Private Sub Bxoa_Click(sender As Object, e As EventArgs) Handles Bxoa.Click
        Dim msql1 As String
        Dim cm As New OleDbCommand
        Dim da1 As New OleDbDataAdapter
        If Tid.Text = Nothing Then
            Exit Sub

        End If
        msql1 = "delete from " & _bang & " where id=" & Tid.Text
        con.Open()
        Try
            cm = New OleDbCommand(msql1, con)
            cm.ExecuteNonQuery()
            cm.Dispose()
            ds.Dispose()
            da1.Dispose()
            ds.Clear()
            MsgBox("Một bản ghi đã bị xoá!")
            da1 = New OleDbDataAdapter(msql, con)
            da1.Fill(ds, _bang)
            da1.Dispose()
        Finally
            con.Close()
        End Try
        CurrentRow = 0
        ShowData(CurrentRow)
    End Sub

    ''' <summary>
    ''' Saves an unsaved record first, then clears everything except dv, so the next record can be
    ''' entered for the same dv starting at Tdl.
    ''' </summary>
    Private Sub Bdongmoi_Click(sender As Object, e As EventArgs) Handles Bdongmoi.Click
        If Tid.Text = Nothing Then
            Bghi_Click(sender, e)
        End If
        Tdl.Clear()
        Tid.Clear()
        For i As Integer = 1 To _sltruong
            Me.Controls("textbox" & i.ToString).Text = ""
        Next
        If dv.Text <> Nothing Then
            Tdl.Select()
        Else
            dv.Select()
        End If
        Tid.Text = Nothing
    End Sub
    Private Sub Bthoat_Click(sender As Object, e As EventArgs) Handles Bthoat.Click
        ' An unsaved record is written before the form closes.
        If Tid.Text = Nothing Then
            Bghi_Click(sender, e)
        End If
        ds.Dispose()
        ds.Clear()
        con.Close()
        Me.Close()
    End Sub


    Private Sub Bthem_Click(sender As Object, e As EventArgs) Handles Bthem.Click
        ' Saves an unsaved record first, then clears every field including dv to start a fresh
        ' record.
        If Tid.Text = Nothing Then
            Bghi_Click(sender, e)
        End If
        dv.Clear()
        Tdl.Clear()
        Tid.Clear()

        For i As Integer = 1 To _sltruong
            Me.Controls("textbox" & i.ToString).Text = ""
        Next

        dv.Select()
        Tid.Text = Nothing
    End Sub


    Private Sub bthungt_Click_1(sender As Object, e As EventArgs) Handles bthungt.Click
        Dim t As DataGridViewRow
        ' A filter that leaves no rows leaves no current row: the record shown before stays.
        If dluoi.CurrentRow IsNot Nothing Then
            t = dluoi.Rows(dluoi.CurrentRow.Index)
            Dim id1 As String = t.Cells(_sltruong + 2).Value.ToString
            For currentrow1 As Integer = 0 To ds.Tables(_bang).Rows.Count - 1
                If ds.Tables(_bang).Rows(currentrow1)("id").ToString = id1 Then
                    CurrentRow = currentrow1
                End If
            Next
        End If
        ShowData(CurrentRow)
        thung.Visible = False
    End Sub

    ''' <summary>
    ''' Writes the grid's current row to the database: a row with an id is updated; a row without
    ''' one is inserted, with empty cells stored as "0".
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim cm As New OleDbCommand
        Dim da1 As New OleDbDataAdapter
        Dim t As DataGridViewRow = dluoi.Rows(dluoi.CurrentRow.Index)
        con = New OleDbConnection(_fdata)
        con.Open()
        Dim msql1 As String
        ' The id cell sits at index _sltruong+2, after dv, dl and the C columns.
        Dim id As String = t.Cells(_sltruong + 2).Value.ToString
        Dim giatri As New List(Of String)
        If id <> Nothing Then
            msql1 = "update " & _bang & " set dv=?,dl=?"
            giatri.Add(t.Cells(0).Value.ToString)
            giatri.Add(t.Cells(1).Value.ToString)
            For i As Integer = 3 To _sltruong + 2
                msql1 = msql1 & ",C" & i.ToString & "=?"
                ' Column C(i) sits at grid index i-1; for C3 that is cell 2.
                giatri.Add(t.Cells(i - 1).Value.ToString)
            Next
            msql1 = msql1 & " where id = " & id
        Else
            msql1 = "insert into " & _bang & "(dv,dl"
            For i As Integer = 3 To _sltruong + 2
                msql1 = msql1 & ",C" & i.ToString
            Next
            msql1 = msql1 & ") values (?,?"
            giatri.Add(t.Cells(0).Value.ToString)
            giatri.Add(t.Cells(1).Value.ToString)
            For i As Integer = 3 To _sltruong + 2
                If t.Cells(i - 1).Value.ToString = Nothing Then
                    ' In this branch id is reused to hold each cell value, so empty cells go in as
                    ' "0".
                    id = "0"
                Else
                    id = t.Cells(i - 1).Value.ToString
                End If
                msql1 = msql1 & ",?"
                giatri.Add(id)
            Next
            msql1 = msql1 & ")"
        End If
        Try
            cm = New OleDbCommand(msql1, con)
            For Each v As String In giatri
                cm.Parameters.AddWithValue("?", v)
            Next
            cm.ExecuteNonQuery()
            MsgBox("Một bản ghi đã được cập nhật!")
        Catch ex As Exception
            MsgBox("Dữ liệu chưa hợp lệ!")
        End Try
        ' Mono's grid does not follow the reload of its table: it is unbound, then bound again.
        dluoi.DataSource = Nothing
        ds.Clear()

        da1 = New OleDbDataAdapter(msql, con)
        da1.Fill(ds, _bang)
        ' Bshowdata_Click rebinds the grid only while Tid holds an id; otherwise it shows its
        ' message and the grid stays unbound.
        Bshowdata_Click(sender, e)
        con.Close()
        cm.Dispose()
    End Sub


    ''' <summary>
    ''' Deletes the grid's current row from the database when it has an id, then reloads ds and
    ''' rebinds the grid; rows without an id are ignored.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim t As DataGridViewRow = dluoi.Rows(dluoi.CurrentRow.Index)
        Dim msql1 As String
        Dim id As String = t.Cells(_sltruong + 2).Value.ToString
        If id <> Nothing Then
            Dim cm As New OleDbCommand
            Dim da1 As New OleDbDataAdapter
            con = New OleDbConnection(_fdata)
            con.Open()
            msql1 = "delete from " & _bang & " where id=" & id
            Try
                cm = New OleDbCommand(msql1, con)
                cm.ExecuteNonQuery()
                MsgBox("Một bản ghi đã xóa!")
            Catch ex As Exception
                MsgBox("Dữ liệu chưa hợp lệ!")
            End Try
            dluoi.DataSource = Nothing
            ds.Clear()

            da1 = New OleDbDataAdapter(msql, con)
            da1.Fill(ds, _bang)
            Bshowdata_Click(sender, e)
            da1.Dispose()
            con.Close()
            cm.Dispose()
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The filter starts as " true " so that an added " and dl=..." clause still forms a valid
        ' expression when no dv value is given.
        Dim msql1 As String = " true "
        ' Single quotes are doubled for the RowFilter literal, so ldv "A'B" becomes dv='A''B'.
        If ldv.Text <> Nothing Then msql1 = " dv='" & Replace(ldv.Text, "'", "''") & "'"
        If ldong.Text <> Nothing Then msql1 = msql1 & " and dl='" & Replace(ldong.Text, "'", "''") & "'"
        ' Mono's grid does not follow a new filter: it is unbound, then bound again.
        dluoi.DataSource = Nothing
        ' The filter works on the cached table's DefaultView only; no query reaches the database.
        ds.Tables(_bang).DefaultView.RowFilter = msql1
        Bshowdata_Click(sender, e)
        dluoi.Refresh()
    End Sub


End Class
