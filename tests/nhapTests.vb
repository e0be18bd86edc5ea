
''' <summary>Data entry: nhap with its pick-lists tracuu and tradl.</summary>
Public Class nhapTests
    ''' <summary>
    ''' Searches the whole control tree, so controls inside containers are found; a missing name
    ''' throws on the index, and the first match is cast to T.
    ''' </summary>
    Private Shared Function O(Of T As Control)(f As Control, ten As String) As T
        Return CType(f.Controls.Find(ten, True)(0), T)
    End Function

    ''' <summary>Opens nhap from Chinh's menu for the level (its handler sets _bang), runs lam on it.</summary>
    Private Shared Sub MoNhap(huyen As Boolean, lam As Action(Of Form))
        ' The Item1 entry opens nhap on hdata and the other on tdata, matching the tables each
        ' test reads back.
        Mo(If(huyen, Forms.Chinh.CậpNhậtDữLiệuToolStripMenuItem1, Forms.Chinh.CậpNhậtDữLiệuToolStripMenuItem), "nhap", lam)
    End Sub

    ''' <summary>
    ''' TextBox1 onward receive the values in order, so later boxes not given keep their contents;
    ''' ValidateChildren then runs the unit and code checks that raise messages or pick-lists.
    ''' </summary>
    Private Shared Sub Nhap(f As Form, dv As String, dl As String, ParamArray giatri() As String)
        f.Controls("dv").Text = dv
        f.Controls("Tdl").Text = dl
        For i = 1 To giatri.Length
            f.Controls("TextBox" & i).Text = giatri(i - 1)
        Next
        f.ValidateChildren()
    End Sub

    ''' <summary>Calls a private handler of the form, as its event would.</summary>
    Private Shared Sub Goi(f As Object, ten As String, e As EventArgs)
        ' Reflection finds the handler by name and passes the form as sender; if the name is not
        ' found, GetMethod returns Nothing and Invoke throws.
        f.GetType().GetMethod(ten, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {f, e})
    End Sub

    Private Shared Function Dong(bang As String) As List(Of String)
        ' Ordered by id so insertion order is checked too; unfilled values read as 0 in the
        ' expected strings.
        Return Data("select dv||' '||dl||' '||C3||' '||C4 from " & bang & " order by id")
    End Function

    <Fact>
    Public Sub NhapDuLieu_GhiThemVaThoat()
        Moi()
        Dim tieude = "", tendv = ""
        MoNhap(False, Sub(f)
                          tieude = f.Text
                          ' Only TextBox1 is given, so this row is stored as C3 = 5 and C4 = 0.
                          Nhap(f, "50", "123", "5")
                          tendv = f.Controls("Ltendv").Text
                          Bam(f, "Bghi")
                          Bam(f, "Bdongmoi")
                          ' Here TextBox1 is empty and TextBox2 is 3, stored as C3 = 0 and C4 = 3;
                          ' it is saved by the time Bthoat closes, with no message.
                          Nhap(f, "50", "134", "", "3")
                          Bam(f, "Bthoat")
                      End Sub)
        Assert.Equal("Thống kê cấp tỉnh", tieude)
        Assert.StartsWith("Phòng thực hành quyền công tố", tendv)
        Assert.Equal({"50 123 5 0", "50 134 0 3"}, Dong("tdata"))
        Assert.Empty(ThongBao)
    End Sub

    <Fact>
    Public Sub Ghi_CapNhatBanGhiDangHien_VaXoa()
        Moi()
        Data("insert into hdata(dv,dl,C3) values('01','123',1),('02','173',2)")
        Dim hien = ""
        MoNhap(True, Sub(f)
                         ' The form opens on the first hdata row, and Bghi overwrites it in place,
                         ' so 01 123 goes from 1 to 9 without adding a row.
                         hien = f.Controls("dv").Text & " " & f.Controls("Tdl").Text & " " & f.Controls("TextBox1").Text
                         f.Controls("TextBox1").Text = "9"
                         Bam(f, "Bghi")
                         Bam(f, "last")
                         ' last moves to 02 173, which Bxoa deletes with one message.
                         Bam(f, "Bxoa")
                     End Sub)
        Assert.Equal("01 123 1", hien)
        Assert.Equal({"01 123 9 0"}, Dong("hdata"))
        Assert.Equal({"Một bản ghi đã bị xoá!"}, ThongBao)
    End Sub

    <Fact>
    Public Sub MaSai_VaDieuLuatTrung_BiBao()
        Moi()
        Data("insert into tdata(dv,dl) values('50','123')")
        MoNhap(False, Sub(f)
                          ' After Bthem, three entries fail in turn: unknown unit 99, unknown code
                          ' 999, and code 123 already entered for unit 50.
                          Bam(f, "Bthem")
                          Nhap(f, "99", "123")
                          Nhap(f, "50", "999")
                          Nhap(f, "50", "123")
                          ' Typing 134 without validation raises nothing, so only three messages
                          ' appear.
                          f.Controls("Tdl").Text = "134"
                      End Sub)
        Assert.Equal({"Nhập không đúng đơn vị!", "Nhập không đúng điều luật!", "Đã nhập điều luật này rồi!"}, ThongBao)
    End Sub

    <Fact>
    Public Sub DieuHuong_BaoDauVaCuoi()
        Moi()
        Data("insert into tdata(dv,dl,C3) values('50','123',1),('51','123',2)")
        Dim o = New List(Of String)
        MoNhap(False, Sub(f)
                          ' Previous on the first record and Forward on the last report an edge
                          ' instead of moving, so the units read 51, then 50 after first, then 51
                          ' after last.
                          Bam(f, "Previous")
                          Bam(f, "Forward")
                          o.Add(f.Controls("dv").Text)
                          Bam(f, "Forward")
                          Bam(f, "first")
                          o.Add(f.Controls("dv").Text)
                          Bam(f, "last")
                          o.Add(f.Controls("dv").Text)
                      End Sub)
        Assert.Equal({"51", "50", "51"}, o)
        Assert.Equal({"Bản ghi đầu!", "Bản ghi cuối!"}, ThongBao)
    End Sub

    <Fact>
    Public Sub TraCuu_LocTheoCap_VaTraVeMa()
        Moi()
        For Each huyen In {False, True}
            Dim ma As New List(Of String), dv = "", dl = ""
            Khi("tracuu", Sub(t)
                              ' tracuu lists only the units of the chosen level, 50 and 51 for
                              ' tỉnh and 01 to 03 for huyện, and the first is picked.
                              ma.AddRange(O(Of ListView)(t, "lds").Items.Cast(Of ListViewItem).Select(Function(x) x.Text))
                              ChonMa(t, ma(0))
                          End Sub)
            Khi("tradl", Sub(t)
                             Dim lds = O(Of ListView)(t, "lds")
                             lds.Items(1).Selected = True
                             ' Enter reaches the list through Control's protected OnKeyDown,
                             ' choosing the second entry, which the later assertion shows is code
                             ' 134.
                             GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(lds, {New KeyEventArgs(Keys.Enter)})
                         End Sub)
            MoNhap(huyen, Sub(f)
                              ' Validating an empty unit and code opens both pick-lists, whose
                              ' queued handlers fill the boxes read next.
                              Nhap(f, "", "")
                              dv = f.Controls("dv").Text
                              dl = f.Controls("Tdl").Text
                          End Sub)
            If huyen Then Assert.Equal({"01", "02", "03"}, ma) Else Assert.Equal({"50", "51"}, ma)
            Assert.Equal(ma(0), dv)
            Assert.Equal("134", dl)
        Next
    End Sub

    <Fact>
    Public Sub PhimEnter_ChuyenO_VaOSoChiNhanChuSo()
        Moi()
        Dim sang = "", chan As Boolean, so As Boolean
        MoNhap(False, Sub(f)
                          Nhap(f, "50", "123")
                          f.ActiveControl = f.Controls("Tdl")
                          ' Enter in Tdl moves focus on to TextBox1.
                          Goi(f, "nhap_down", New KeyEventArgs(Keys.Enter))
                          sang = f.ActiveControl.Name
                          Dim x = New KeyPressEventArgs("x"c), s = New KeyPressEventArgs("7"c)
                          ' txt_KeyPress sets Handled for the letter and lets the digit through.
                          Goi(f, "txt_KeyPress", x)
                          Goi(f, "txt_KeyPress", s)
                          chan = x.Handled
                          so = s.Handled
                      End Sub)
        Assert.Equal("TextBox1", sang)
        Assert.True(chan)
        Assert.False(so)
    End Sub

    <Fact>
    Public Sub Luoi_LocGhiXoaVaQuayLai()
        Moi()
        Data("insert into tdata(dv,dl,C3) values('50','123',1),('51','134',2),('50','173',3)")
        Dim luoian = False, loc = 0, locthem = 0, loclai = 0, them = 0, quaylai = "", truocghi As New List(Of Integer)
        MoNhap(False, Sub(f)
                          Bam(f, "Bshowdata")
                          Dim luoi = O(Of DataGridView)(f, "dluoi")
                          ChonO(luoi, 1, 2)
                          luoi.Rows(1).Cells(2).Value = 8
                          ' Button2 saves row 1 as 51 134 8; Button3 deletes, and the final table
                          ' shows 50 123 is the row removed, so row 0 becomes 51 134 8.
                          Bam(f, "Button2")
                          Bam(f, "Button3")
                          For Each hang In {({"50", "249", "6"}), ({"51", "174", "7"})}
                              ChonO(luoi, luoi.NewRowIndex, 0)
                              For Each chu In hang
                                  Go(luoi, chu)
                                  Tab(luoi)
                              Next
                              ' Counted before each save: 2 remaining rows, the typed row and the
                              ' empty new row give 4, then 5 once the first addition is in.
                              truocghi.Add(luoi.RowCount)
                              Bam(f, "Button2")
                          Next
                          them = luoi.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow)
                          ChonO(luoi, 0, 2)
                          ' bthungt with row 0 selected puts 51 and its C3 of 8 into the dv and
                          ' TextBox1 boxes.
                          Bam(f, "bthungt")
                          quaylai = f.Controls("dv").Text & " " & f.Controls("TextBox1").Text
                          Bam(f, "Bshowdata")
                          ' A unit begun in the new row, then Lọc on another unit.
                          ChonO(luoi, luoi.NewRowIndex, 0)
                          Go(luoi, "53")
                          f.Controls.Find("ldv", True)(0).Focus()
                          f.Controls.Find("ldv", True)(0).Text = "50"
                          ' Filtering on 50 drops the half-typed 53 row, which is never stored,
                          ' and shows 50 173 and 50 249, so 2 rows.
                          Bam(f, "Button1")
                          loc = luoi.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow)
                          ChonO(luoi, 1, 2)
                          ChonO(luoi, luoi.NewRowIndex, 0)
                          For Each chu In {"50", "134", "4"}
                              Go(luoi, chu)
                              Tab(luoi)
                          Next
                          Bam(f, "Button2")
                          ' Adding 50 134 4 inside the filter makes 3; switching to 51 then shows
                          ' 51 134 and 51 174, 2 rows.
                          locthem = luoi.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow)
                          f.Controls.Find("ldv", True)(0).Text = "51"
                          Bam(f, "Button1")
                          loclai = luoi.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow)
                          ' The file refuses the change: no success is reported.
                          TuChoiGhi()
                          ChonO(luoi, 0, 2)
                          luoi.Rows(0).Cells(2).Value = -1
                          Bam(f, "Button2")
                          Bam(f, "Button3")
                          ' Quay lại from a filter that leaves no rows.
                          f.Controls.Find("ldv", True)(0).Text = "9"
                          ' Unit 9 matches no row, and bthungt from that empty grid still hides
                          ' thung.
                          Bam(f, "Button1")
                          Bam(f, "bthungt")
                          luoian = Not f.Controls("thung").Visible
                      End Sub)
        Assert.Equal({4, 5}, truocghi)
        Assert.Equal(4, them)
        Assert.Equal(2, loc)
        Assert.Equal(3, locthem)
        Assert.Equal(2, loclai)
        Assert.True(luoian)
        Assert.Equal("51 8", quaylai)
        Assert.Equal({"51 134 8 0", "50 173 3 0", "50 249 6 0", "51 174 7 0", "50 134 4 0"}, Dong("tdata"))
        ' Four updates (one edit, three additions) and one delete succeed; the last two messages
        ' are the refused edit and delete.
        Assert.Equal({"Một bản ghi đã được cập nhật!", "Một bản ghi đã xóa!", "Một bản ghi đã được cập nhật!", "Một bản ghi đã được cập nhật!", "Một bản ghi đã được cập nhật!", "Dữ liệu chưa hợp lệ!", "Dữ liệu chưa hợp lệ!"}, ThongBao)
    End Sub
End Class
