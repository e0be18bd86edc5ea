''' <summary>
''' Main window of the statistics program: loading it opens the batdau dialog first, and its menu
''' commands open the data entry, checking, report and other forms as modal dialogs. Before opening
''' nhap, kiemtra or baocao, a command stores a name in the shared _bang, so one form serves several
''' menu items. The backup command copies the current data file into a saoluu folder under _thumuc.
''' </summary>
Public Class Chinh
    Private Sub Chinh_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "Hệ thống phần mềm thống kê 2019"
        ' ShowDialog blocks here, so the main window's Load does not finish until batdau is
        ' closed.
        batdau.ShowDialog()
    End Sub

    Private Sub ThoátToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ThoátToolStripMenuItem.Click
        Me.Close()
        End
        System.Windows.Forms.Application.Exit()
    End Sub

    Private Sub CậpNhậtDữLiệuToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CậpNhậtDữLiệuToolStripMenuItem.Click
        ' "tdata" here and "hdata" below send the same nhap and kiemtra forms different values in
        ' _bang.
        _bang = "tdata"

        nhap.ShowDialog()
    End Sub

    Private Sub KiểmTraDữLiệuToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KiểmTraDữLiệuToolStripMenuItem.Click
        _bang = "tdata"

        kiemtra.ShowDialog()
    End Sub

    Private Sub tieudebieu_Click(sender As Object, e As EventArgs) Handles tieudebieu.Click

    End Sub

    Private Sub TổngHợpBáoCáoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TổngHợpBáoCáoToolStripMenuItem.Click
        ' baocao is opened with "vtinh", "vhuyen" or "vhaicap" in _bang, depending on which report
        ' item was chosen.
        _bang = "vtinh"
        baocao.ShowDialog()
    End Sub

    Private Sub CậpNhậtDữLiệuToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles CậpNhậtDữLiệuToolStripMenuItem1.Click
        _bang = "hdata"
        nhap.ShowDialog()
    End Sub

    Private Sub KiểmTraDữLiệuToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles KiểmTraDữLiệuToolStripMenuItem1.Click
        _bang = "hdata"
        kiemtra.ShowDialog()
    End Sub

    Private Sub TổngHợpBáoCáoToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles TổngHợpBáoCáoToolStripMenuItem1.Click
        _bang = "vhuyen"
        baocao.ShowDialog()
    End Sub

    Private Sub InBáoCáoTổngHợpToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InBáoCáoTổngHợpToolStripMenuItem.Click
        _bang = "vhaicap"
        baocao.ShowDialog()
    End Sub

    Private Sub InDanhSáchĐơnVịCóBáoCáoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InDanhSáchĐơnVịCóBáoCáoToolStripMenuItem.Click
        donvibc.ShowDialog()
    End Sub

    Private Sub NhậnDữLiệuToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NhậnDữLiệuToolStripMenuItem.Click
        nhandulieu.ShowDialog()
    End Sub

    Private Sub KhaiThácDữLiệuToolStripMenuItem_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub KhaiThácDữLiệuToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles KhaiThácDữLiệuToolStripMenuItem1.Click
        khaithac.ShowDialog()
    End Sub

    Private Sub SaoLưuDữLiệuToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaoLưuDữLiệuToolStripMenuItem.Click
        ' The current period file, copied under its own name into saoluu\ over an earlier copy.
        Dim tep As String = Mid(_fdata, InStr(_fdata, "Data Source=") + 12)
        ' For a _fdata ending in "Data Source=C:\d\ky.mdb", tep is "C:\d\ky.mdb" and bansao is
        ' _thumuc & "saoluu\ky.mdb", so _thumuc must end with "\".
        Dim bansao As String = _thumuc & "saoluu\" & Mid(tep, InStrRev(tep, "\") + 1)
        ' CreateDirectory raises no error when saoluu already exists, so repeated backups still
        ' work.
        My.Computer.FileSystem.CreateDirectory(_thumuc & "saoluu")
        My.Computer.FileSystem.CopyFile(tep, bansao, True)
        MsgBox("Đã sao lưu dữ liệu vào " & bansao)
    End Sub
End Class
