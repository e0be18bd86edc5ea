''' <summary>
''' The program's shared state, the look-ups that every form uses, and the readying of the data grids.
''' </summary>
Module modchung
    ' Fixed for this build.
    Public _bieu As String = "11"
    Public _sltruong As Integer = 13
    Public _thumuc As String = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c, "\"c) & "\"
    Public _fchung As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & _thumuc & "chung\chung.mdb"
    ' Set by the menus, the pick-lists and batdau.
    Public _bang As String = ""
    Public _fdata As String = ""
    Public _xgiatri As String = ""
    Public _xdonvi, _xtendonvi, _xcoquan, _xdiadanh, _tenbieu, _tgthongke As String
    Public _lapbieu, _tlapbieu, _lanhdao, _tlanhdao As String
    ' The check rules read by Dsquitac.
    Public _mqt() As String = {}
    Public _slqt As Integer = 0

    ''' <summary>
    ''' The noidung of the row of bang whose ma is the code and that meets dieukien; empty when
    ''' there is none.
    ''' </summary>
    Public Function htracuu(ma As String, ketnoi As String, bang As String, dieukien As String) As String
        Dim cn As New OleDbConnection(ketnoi)
        Dim cm As New OleDbCommand("select noidung from [" & bang & "] where ma=? and " & dieukien, cn)
        Dim kq As String = ""
        cm.Parameters.AddWithValue("ma", ma)
        cn.Open()
        Dim rd As OleDbDataReader = cm.ExecuteReader()
        If rd.Read() Then kq = rd("noidung").ToString
        rd.Close()
        cm.Dispose()
        cn.Close()
        Return kq
    End Function

    ''' <summary>
    ''' Reads the rules of table bang into _mqt(0 .. _slqt-1).
    ''' </summary>
    Public Sub Dsquitac(ketnoi As String, bang As String)
        Dim cn As New OleDbConnection(ketnoi)
        Dim cm As New OleDbCommand("select * from [" & bang & "]", cn)
        Dim ds As New List(Of String)
        cn.Open()
        Dim rd As OleDbDataReader = cm.ExecuteReader()
        Do While rd.Read()
            ds.Add(rd(0).ToString)
        Loop
        rd.Close()
        cm.Dispose()
        cn.Close()
        _mqt = ds.ToArray()
        _slqt = ds.Count
    End Sub

    ' Mono's grid cancels, or begins twice, a row typed into its new row, and keeps its new-row flag across a rebinding.
    Private ReadOnly dongmoi As Reflection.FieldInfo = GetType(DataGridView).GetField("new_row_editing", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)

    ''' <summary>
    ''' Readies luoi for its next binding, so that a row typed into its new row reaches the table.
    ''' </summary>
    Public Sub Luoimoi(luoi As DataGridView)
        dongmoi?.SetValue(luoi, False)
        RemoveHandler luoi.CellEndEdit, AddressOf Luoi_CellEndEdit
        AddHandler luoi.CellEndEdit, AddressOf Luoi_CellEndEdit
        RemoveHandler luoi.RowEnter, AddressOf Luoi_RowEnter
        AddHandler luoi.RowEnter, AddressOf Luoi_RowEnter
    End Sub

    ' The row that the grid begins in the table is committed when its first cell is edited, so that it stays in a filtered view.
    Private Sub Luoi_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs)
        Dim luoi As DataGridView = sender
        If dongmoi IsNot Nothing AndAlso dongmoi.GetValue(luoi) AndAlso e.RowIndex = luoi.NewRowIndex Then luoi.BindingContext(luoi.DataSource).EndCurrentEdit()
    End Sub

    ' Where the binding would stay on the last row, the row above is entered before the new row.
    Private Sub Luoi_RowEnter(sender As Object, e As DataGridViewCellEventArgs)
        Dim luoi As DataGridView = sender
        If dongmoi IsNot Nothing AndAlso e.RowIndex = luoi.NewRowIndex AndAlso e.RowIndex > 0 AndAlso Not dongmoi.GetValue(luoi) Then luoi.CurrentCell = luoi(e.ColumnIndex, e.RowIndex - 1)
    End Sub
End Module
