' Shows every ma and noidung row of the dl table in lds and returns the chosen ma through the
' shared _xgiatri, closing the form. The connection string comes from _fchung, and the list is
' cleared and rebuilt with two untitled columns, 50 and 550 pixels wide, each time the form loads.
Option Explicit On

Imports System.Data.OleDb

''' <summary>
''' Law article pick-list; unlike tracuu it ignores _bang and always lists every row of dl.
''' </summary>
Public Class tradl

    Private Sub tradl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ban As String = "dl"
        Dim cnhq As New OleDbConnection
        Dim csql As String
        Dim comm As OleDbCommand
        Dim reader As OleDbDataReader
        Dim cmh As ColumnHeader
        Dim lv1 As ListViewItem
        cnhq.ConnectionString = _fchung
        cnhq.Open()

        csql = "SELECT ma,noidung FROM [" & ban & "]"
        comm = New OleDbCommand(csql, cnhq)
        reader = comm.ExecuteReader()
        With lds
            ' Clear also removes the columns, so both headers are added again on every load.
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
        ' Enter with nothing selected does nothing and the form stays open; with a selection it
        ' returns that row's ma text.
        If e.KeyCode = Keys.Enter AndAlso lds.SelectedItems.Count > 0 Then
            _xgiatri = lds.SelectedItems(0).SubItems(0).Text
            Me.Close()
        End If
    End Sub
End Class
