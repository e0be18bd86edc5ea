''' <summary>Công cụ: Nhận dữ liệu and Sao lưu dữ liệu.</summary>
Public Class congcuTests
    ''' <summary>
    ''' The handler is queued before the menu click that opens nhandulieu; it enters the path,
    ''' imports with Bnhan and closes with Bthoat.
    ''' </summary>
    Private Sub Nhan(tep As String)
        Khi("nhandulieu", Sub(f)
                              f.Controls("Ttep").Text = tep
                              Bam(f, "Bnhan")
                              Bam(f, "Bthoat")
                          End Sub)
        Forms.Chinh.NhậnDữLiệuToolStripMenuItem.PerformClick()
    End Sub

    <Fact>
    Public Sub NhanDuLieu_ThayDongCuaDonViTrongTep()
        Dim thumuc = Moi()
        Data("insert into hdata(dv,dl,C3) values('01','134',1),('02','123',2)")
        Dim tep = Path.Combine(thumuc, "gui.t01")
        File.Copy(Path.Combine(thumuc, "data", "mau.mdb"), tep)
        ' Import replaces unit 01's rows: its old 134 row is gone, 123 and 173 come from the file,
        ' unit 02 is untouched, and 2 records are reported.
        Sql(tep, "insert into hdata(dv,dl,C3) values('01','123',5),('01','173',6)")
        Nhan(tep)
        Assert.Equal({"01 123 5", "01 173 6", "02 123 2"}, Data("select dv||' '||dl||' '||C3 from hdata order by dv,dl"))
        Assert.Contains("Đã nhận 2 bản ghi!", ThongBao)
    End Sub

    <Fact>
    Public Sub NhanDuLieu_KhongTepHoacTepHong_KhongDoiGi()
        Dim thumuc = Moi()
        Data("insert into hdata(dv,dl,C3) values('01','134',1)")
        ' An empty path and a non-database file each give one message and change nothing.
        Nhan("")
        Dim hong = Path.Combine(thumuc, "hong.t01")
        File.WriteAllText(hong, "không phải cơ sở dữ liệu")
        Nhan(hong)
        Assert.Equal({"Chưa chọn tệp dữ liệu!", "Không đọc được tệp dữ liệu!"}, ThongBao)
        Assert.Equal({"01 134 1"}, Data("select dv||' '||dl||' '||C3 from hdata"))
    End Sub

    <Fact>
    Public Sub SaoLuu_BanSaoGiuDuLieu()
        Dim thumuc = Moi()
        Data("insert into tdata(dv,dl,C3) values('50','123',7)")
        Forms.Chinh.SaoLưuDữLiệuToolStripMenuItem.PerformClick()
        ' The copy goes to saoluu under the current period's file name and keeps the row inserted
        ' above.
        Assert.Equal({"7"}, Sql(Path.Combine(thumuc, "saoluu", "B110321.t00"), "select C3 from tdata"))
        Assert.StartsWith("Đã sao lưu dữ liệu vào", ThongBao.Single())
    End Sub
End Class
