''' <summary>
''' Checks choosing a statistics period: its data file appears under data, is recorded in _fdata and
''' shown on the main form, and keeps its rows when chosen again; month 15 is refused while the
''' dialog stays open, and 13 then gives the half year.
''' </summary>
Public Class batdauTests
    <Fact>
    Public Sub ChonKy_TaoTepTuMau_VaGiuDuLieuKhiMoLai()
        Dim thumuc = Moi()
        Dim tep = Path.Combine(thumuc, "data", "B110321.t00")
        Assert.True(File.Exists(tep))
        Assert.EndsWith("data\B110321.t00", _fdata)
        Assert.Equal("Tháng 03/2021", Forms.Chinh.Lky.Text)
        Data("insert into tdata(dv,dl,C3) values('50','123',4)")
        ChonKy("03", "2021")
        Assert.Equal({"4"}, Data("select C3 from tdata"))
    End Sub

    <Fact>
    Public Sub ThangSai_HopThoaiVanMo()
        Moi()
        Dim conmo As Boolean
        Khi("batdau", Sub(f)
                          f.Controls("Tthang").Text = "15"
                          f.Controls("Tnam").Text = "2021"
                          Bam(f, "Bdongy")
                          conmo = f.Visible
                          ' Registered only once 15 has been refused, so the dialog's next round
                          ' gets 13.
                          Khi("batdau", Sub(g)
                                            g.Controls("Tthang").Text = "13"
                                            Bam(g, "Bdongy")
                                        End Sub)
                      End Sub)
        Forms.batdau.ShowDialog()
        Assert.True(conmo)
        Assert.Contains("Xem lại kỳ thống kê!", ThongBao)
        Assert.Equal("6 tháng năm 2021", _tgthongke)
    End Sub
End Class
