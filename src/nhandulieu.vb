''' <summary>
''' Takes into the current period the data of the units found in a period file that another
''' unit sends: their rows of hdata and tdata replace those units' rows here.
''' </summary>
Public Class nhandulieu

    Private Sub Bchon_Click(sender As Object, e As EventArgs) Handles Bchon.Click
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then Ttep.Text = OpenFileDialog1.FileName
    End Sub

    Private Sub Bnhan_Click(sender As Object, e As EventArgs) Handles Bnhan.Click
        If Ttep.Text.Trim = Nothing Then
            MsgBox("Chưa chọn tệp dữ liệu!")
            Exit Sub
        End If
        Dim cot As String = "dv,dl"
        For i As Integer = 3 To _sltruong + 2
            cot = cot & ",C" & i.ToString
        Next
        Dim cn As New OleDbConnection(_fdata)
        Dim cm As OleDbCommand
        Dim tong As Integer = 0
        cn.Open()
        Try
            For Each bang As String In {"hdata", "tdata"}
                Dim nguon As String = "[" & bang & "] in '" & Ttep.Text.Trim & "'"
                cm = New OleDbCommand("delete from [" & bang & "] where dv in (select dv from " & nguon & ")", cn)
                cm.ExecuteNonQuery()
                cm = New OleDbCommand("insert into [" & bang & "] (" & cot & ") select " & cot & " from " & nguon, cn)
                tong = tong + cm.ExecuteNonQuery()
            Next
            MsgBox("Đã nhận " & tong & " bản ghi!")
        Catch ex As Exception
            MsgBox("Không đọc được tệp dữ liệu!")
        End Try
        cn.Close()
    End Sub

    Private Sub Bthoat_Click(sender As Object, e As EventArgs) Handles Bthoat.Click
        Me.Close()
    End Sub
End Class
