''' <summary>The data check: kiemtra.</summary>
Public Class kiemtraTests
    ''' <summary>
    ''' Reads what the check wrote to inloi, sorted so the expected list does not depend on write
    ''' order.
    ''' </summary>
    Private Shared Function Loi() As List(Of String)
        Return Data("select dv||' '||dl||' '||loi from inloi order by dv,dl,loi")
    End Function

    <Fact>
    Public Sub KiemTra_TongHopLoi_VaInBaoCao()
        Moi()
        ' Unit 50 has C4 = 5 above C3 = 1 and is flagged; unit 51 has C4 = 1 under C3 = 2 and
        ' passes, so one error row results.
        Data("insert into tdata(dv,dl,C3,C4) values('50','123',1,5),('51','134',2,1)")
        Dim bc As (ThamSo As String, Dong As DataTable)
        Mo(Forms.Chinh.KiểmTraDữLiệuToolStripMenuItem, "kiemtra", Sub(f)
                                                                  ' Button5 runs the check, after which BaoCao reads
                                                                  ' the report the form shows.
                                                                  Bam(f, "Button5")
                                                                  bc = BaoCao(f)
                                                              End Sub)
        Assert.Equal({"50 123 C4>C3"}, Loi())
        Assert.Equal("C4>C3", bc.Dong.Rows.Cast(Of DataRow).Single()("loi"))
        ' The report parameters carry the March 2021 period set up by Moi and the provincial level
        ' of this menu item.
        Assert.Contains("kythongke: Tháng 03/2021", bc.ThamSo)
        Assert.Contains("bieuso: Biểu số 11/2019", bc.ThamSo)
        Assert.Contains("capbaocao: Thống kê cấp tỉnh", bc.ThamSo)
    End Sub

    <Fact>
    Public Sub KiemTra_MoiLoaiLoi_CapHuyen()
        Moi()
        ' Each row breaks one rule: unit 77 is unknown, code 999 is unknown, unit 02 enters 173
        ' twice and yields one duplicate entry, and unit 03 has C6 = 4 above C5 = 1.
        Data("insert into hdata(dv,dl,C5,C6) values('77','123',0,0),('01','999',0,0),('02','173',0,0),('02','173',0,0),('03','249',1,4)")
        ' The second menu item checks hdata, the district-level table filled above.
        Mo(Forms.Chinh.KiểmTraDữLiệuToolStripMenuItem1, "kiemtra", Sub(f) Bam(f, "Button5"))
        Assert.Equal({"01 999 Sai điều luật", "02 173 Trùng điều luật", "03 249 C6>C5", "77 123 Sai mã đơn vị"}, Loi())
    End Sub

    <Fact>
    Public Sub Notepad_GhiTestTxt()
        Dim thumuc = Moi()
        Data("insert into tdata(dv,dl) values('99','123')")
        ' Button1 writes test.txt in the working folder: a heading, form number and period, then
        ' one line per error.
        Mo(Forms.Chinh.KiểmTraDữLiệuToolStripMenuItem, "kiemtra", Sub(f) Bam(f, "Button1"))
        Assert.Equal({"KẾT QUẢ KIỂM TRA DỮ LIỆU", "Biểu số 11; Kỳ Tháng 03/2021", "Đơn vị: 99; Điều luật: 123 ----   Sai mã đơn vị"},
                     File.ReadAllLines(Path.Combine(thumuc, "test.txt")))
    End Sub

    <Fact>
    Public Sub Luoi_SuaXoaVaThem()
        Moi()
        Data("insert into tdata(dv,dl,C3) values('50','123',1),('51','134',2)")
        Mo(Forms.Chinh.KiểmTraDữLiệuToolStripMenuItem, "kiemtra", Sub(f)
                                                                  Bam(f, "Button5")
                                                                  Dim luoi = CType(f.Controls("dluoi"), DataGridView)
                                                                  ' Row 1 (unit 51) gets C3 = 8 and Button3 saves it;
                                                                  ' row 0 (unit 50) is then selected and Button4
                                                                  ' deletes it.
                                                                  ChonO(luoi, 1, 2)
                                                                  luoi.Rows(1).Cells(2).Value = 8
                                                                  Bam(f, "Button3")
                                                                  ChonO(luoi, 0, 2)
                                                                  Bam(f, "Button4")
                                                                  ' Each new row is typed into the grid's new-row
                                                                  ' slot; the fourth column is only selected, moving
                                                                  ' off the third value before Button3 saves.
                                                                  For Each hang In {({"50", "173", "4"}), ({"52", "249", "5"})}
                                                                      Dim moi = luoi.NewRowIndex
                                                                      For c = 0 To 3
                                                                          ChonO(luoi, moi, c)
                                                                          If c < 3 Then Go(luoi, hang(c))
                                                                      Next
                                                                      Bam(f, "Button3")
                                                                  Next
                                                                  ' The file refuses the change: no success is reported.
                                                                  TuChoiGhi()
                                                                  ChonO(luoi, 0, 2)
                                                                  luoi.Rows(0).Cells(2).Value = -1
                                                                  Bam(f, "Button3")
                                                                  Bam(f, "Button4")
                                                              End Sub)
        Assert.Equal({"51 134 8", "50 173 4", "52 249 5"}, Data("select dv||' '||dl||' '||C3 from tdata"))
        Assert.Equal({"Một bản ghi đã được cập nhật!", "Một bản ghi đã xóa!", "Một bản ghi đã được cập nhật!", "Một bản ghi đã được cập nhật!", "Dữ liệu chưa hợp lệ!", "Dữ liệu chưa hợp lệ!"}, ThongBao)
    End Sub
End Class
