''' <summary>The reports: baocao (bcchuan.rdlc) and donvibc (dvbc.rdlc).</summary>
Public Class baocaoTests
    ''' <summary>
    ''' Seeds tdata with units 50 and 51 under dl 123 and unit 50 under 134, and seeds hdata with
    ''' unit 01 under 123, so each report level draws a different total.
    ''' </summary>
    Private Shared Sub DuLieu()
        Data("insert into tdata(dv,dl,C3,C15) values('50','123',1,1),('51','123',2,0),('50','134',4,0)")
        Data("insert into hdata(dv,dl,C3) values('01','123',8)")
    End Sub

    Private Shared Function InBaoCao(menu As ToolStripMenuItem, Optional ngay As String = Nothing) As (ThamSo As String, Dong As DataTable)
        Dim bc As (ThamSo As String, Dong As DataTable)
        Mo(menu, "baocao", Sub(f)
                               If ngay IsNot Nothing Then f.Controls("Tngaybc").Text = ngay
                               Bam(f, "Button1")
                               bc = BaoCao(f)
                           End Sub)
        Return bc
    End Function

    Private Shared Function Tong(bang As DataTable) As String()
        ' Each row becomes cot2, cot1, C3 and C15 joined by spaces, in the order the report
        ' returns them.
        Return bang.Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r("cot2"), r("cot1"), r("C3"), r("C15"))).ToArray()
    End Function

    <Fact>
    Public Sub CapTinh_TongHopBaoCao()
        Moi()
        DuLieu()
        Dim bc = InBaoCao(Forms.Chinh.TổngHợpBáoCáoToolStripMenuItem)
        ' The provincial report adds tdata only: for 123, C3 is 1+2 = 3 and C15 is 1+0 = 1; for
        ' 134, C3 is 4 and C15 is 0. The hdata row is left out.
        Assert.Equal({"123 Tội giết người 3 1", "134 Tội cố ý gây thương tích hoặc gây tổn hại cho sức khỏe của người khác 4 0"}, Tong(bc.Dong))
        For Each p In {"tieude: THỐNG KÊ TỘI PHẠM THEO TỘI DANH", "coquan: Viện kiểm sát nhân dân tỉnh Hà Nam", "thoigian: Tháng 03/2021",
                       "bieuso: Biểu số 11/2019", "nguoilap: Người lập biểu", "tnguoilap: Nguyễn Văn An", "lanhdao: Viện trưởng",
                       "tlanhdao: Trần Văn Bình", "ngayky: Hà Nam, ngày " & Date.Now.ToString("dd/MM/yyyy"), "ccot1: Tội danh",
                       "ccot2: Điều luật", "capbaocao: Thống kê cấp tỉnh"}
            Assert.Contains(p, bc.ThamSo)
        Next
    End Sub

    <Fact>
    Public Sub CapHuyen_VaHaiCap_TongHopBaoCao()
        Moi()
        DuLieu()
        Dim huyen = InBaoCao(Forms.Chinh.TổngHợpBáoCáoToolStripMenuItem1)
        ' The district report takes hdata only, so unit 01's single row gives 123 with C3 8.
        Assert.Equal({"123 Tội giết người 8 0"}, Tong(huyen.Dong))
        Assert.Contains("capbaocao: Thống kê cấp huyện", huyen.ThamSo)
        Dim haicap = InBaoCao(Forms.Chinh.InBáoCáoTổngHợpToolStripMenuItem)
        ' Both levels add the two tables: for 123, C3 is 1+2+8 = 11 and C15 stays 1.
        Assert.Equal("123 Tội giết người 11 1", Tong(haicap.Dong)(0))
        Assert.Contains("capbaocao: Thống kê cấp tỉnh + huyện", haicap.ThamSo)
    End Sub

    <Fact>
    Public Sub NgayKySua_VaoBaoCao()
        Moi()
        ' A date typed into Tngaybc before Button1 replaces the default signing line checked in
        ' the first test.
        Dim bc = InBaoCao(Forms.Chinh.TổngHợpBáoCáoToolStripMenuItem, "Phủ Lý, ngày 05 tháng 4 năm 2021")
        Assert.Contains("ngayky: Phủ Lý, ngày 05 tháng 4 năm 2021", bc.ThamSo)
    End Sub

    <Fact>
    Public Sub DonViCoBaoCao()
        Moi()
        DuLieu()
        Dim bc As (ThamSo As String, Dong As DataTable)
        Mo(Forms.Chinh.InDanhSáchĐơnVịCóBáoCáoToolStripMenuItem, "donvibc", Sub(f)
                                                                           Bam(f, "Btonghop")
                                                                           bc = BaoCao(f)
                                                                       End Sub)
        ' Each unit with a row in either table appears once: 01 from hdata, and 50 and 51 from
        ' tdata. The list is sorted because row order is not asserted.
        Assert.Equal({"01", "50", "51"}, bc.Dong.Rows.Cast(Of DataRow).Select(Function(r) r("ma").ToString()).OrderBy(Function(x) x).ToArray())
        Assert.Contains("thoigian: Tháng 03/2021", bc.ThamSo)
        Assert.Contains("bieuso: Biểu số 11/2019", bc.ThamSo)
    End Sub
End Class
