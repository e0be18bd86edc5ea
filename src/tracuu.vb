' Lists code and text rows of the dv table, narrowed by the shared _bang, and hands the picked
' code back through the shared _xgiatri before closing. Load fills lds from one query over a
' connection built from _fchung, and click and Enter both take column 0 of the first selected row.
Option Explicit On

Imports System.Data.OleDb

''' <summary>
''' Unit pick-list; the chosen code is left in _xgiatri when the form closes.
''' </summary>
Public Class tracuu

    Private Sub tracuu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ban As String = "dv"
        Dim cnhq As New OleDbConnection
        Dim csql As String
        Dim comm As OleDbCommand
        Dim reader As OleDbDataReader
        Dim cmh As ColumnHeader
        Dim lv1 As ListViewItem
        ' Any _bang other than tdata or hdata keeps this unfiltered query.
        csql = "SELECT ma,noidung FROM [" & ban & "]"
        cnhq.ConnectionString = _fchung
        cnhq.Open()
        ' Val turns the text code into a number, so code 50 goes to tdata and 49 to hdata; the
        ' filters name dv directly, so they rely on ban staying dv.
        If _bang = "tdata" Then
            csql = "SELECT ma,noidung FROM [" & ban & "] where val(dv.ma)>=50"
        End If
        If _bang = "hdata" Then
            csql = "SELECT ma,noidung FROM [" & ban & "] where val(dv.ma)<50"
        End If
        comm = New OleDbCommand(csql, cnhq)
        reader = comm.ExecuteReader()
        With lds
            .Clear()
            .View = View.Details
            cmh = New ColumnHeader
            cmh.Text = ""
            cmh.Width = 50
            .Columns.Add(cmh)
            cmh = New ColumnHeader
            cmh.Text = ""
            cmh.Width = 550
            .Columns.Add(cmh)

            ' Column 0 holds ma, which the handlers return; column 1 holds noidung.
            Do While reader.Read()
                lv1 = New ListViewItem
                lv1.Text = reader.Item("ma").ToString
                lv1.SubItems.Add(reader.Item("noidung").ToString)
                .Items.Add(lv1)
            Loop
        End With
        comm.Dispose()
        reader.Dispose()
        cnhq.Close()
    End Sub
    Private Sub lds_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lds.Click
        _xgiatri = lds.SelectedItems(0).SubItems(0).Text
        Me.Close()
    End Sub

    Private Sub lds_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lds.KeyDown
        If e.KeyCode = Keys.Enter AndAlso lds.SelectedItems.Count > 0 Then
            _xgiatri = lds.SelectedItems(0).SubItems(0).Text
            Me.Close()
        End If
    End Sub
End Class
