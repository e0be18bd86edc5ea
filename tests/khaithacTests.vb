''' <summary>Data exploitation: khaithac over several period files.</summary>
Public Class khaithacTests
    ''' <summary>January and February 2021, and the half year 2021, each with rows; the current period is March.</summary>
    Private Shared Function BaKy() As String
        ' Each ChonKy makes that period current, so the inserts after it go into its file; 13 is
        ' the half year, and the closing ChonKy returns to March, which gets no rows.
        Dim thumuc = Moi()
        ChonKy("1", "2021")
        Data("insert into tdata(dv,dl,C3) values('50','123',1),('51','173',2)")
        Data("insert into hdata(dv,dl,C3) values('01','123',4)")
        ChonKy("2", "2021")
        Data("insert into tdata(dv,dl,C3) values('50','123',10)")
        Data("insert into hdata(dv,dl,C3) values('02','174',20)")
        ChonKy("13", "2021")
        Data("insert into tdata(dv,dl,C3) values('50','249',100)")
        ChonKy("3", "2021")
        Return thumuc
    End Function

    ''' <summary>Opens khaithac from Chinh's menu, lets dat fill it, presses Khai thác and reads the report.</summary>
    Private Shared Function KhaiThac(dat As Action(Of Form)) As (ThamSo As String, Dong As DataTable)
        Dim bc As (ThamSo As String, Dong As DataTable)
        Mo(Forms.Chinh.KhaiThácDữLiệuToolStripMenuItem1, "khaithac", Sub(f)
                                                                       dat(f)
                                                                       Bam(f, "Bthuchien")
                                                                       ' The report is read only when the viewer's grid
                                                                       ' received a DataSource; otherwise bc stays at its
                                                                       ' default, as in the rejected-period cases.
                                                                       If f.Controls.Find("ReportViewer1", True)(0).Controls.OfType(Of DataGridView).Single().DataSource IsNot Nothing Then bc = BaoCao(f)
                                                                   End Sub)
        Return bc
    End Function

    Private Shared Sub CongDon(f As Form, tuthang As String, tunam As String, denthang As String, dennam As String)
        ' RadioButton1 selects the range mode, whose start and end come from the four month and
        ' year boxes below.
        CType(f.Controls.Find("RadioButton1", True)(0), RadioButton).Checked = True
        f.Controls.Find("Ttuthang", True)(0).Text = tuthang
        f.Controls.Find("Ttunam", True)(0).Text = tunam
        f.Controls.Find("Tdenthang", True)(0).Text = denthang
        f.Controls.Find("Tdennam", True)(0).Text = dennam
    End Sub

    Private Shared Function Tong(bang As DataTable) As String()
        ' Each report row becomes code, name and total, so order and spacing must match the
        ' expected strings exactly.
        Return bang.Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r("cot2"), r("cot1"), r("C3"))).ToArray()
    End Function

    <Fact>
    Public Sub CongDon_HaiThang_TheoDieuLuat()
        BaKy()
        Dim bc = KhaiThac(Sub(f) CongDon(f, "1", "2021", "2", "2021"))
        ' Code 123 adds January's 1 and 4 from both tables to February's 10, giving 15; the
        ' half-year file lies outside the range and is not counted.
        Assert.Equal({"123 Tội giết người 15", "173 Tội trộm cắp tài sản 2", "174 Tội lừa đảo chiếm đoạt tài sản 20"}, Tong(bc.Dong))
        Assert.Contains("thoigian: Từ tháng 1/2021 đến tháng 2/2021", bc.ThamSo)
        Assert.Contains("ccot1: Tội danh", bc.ThamSo)
    End Sub

    <Fact>
    Public Sub SauThang_DocMotTep_TheoChuong_VaTheoDonVi()
        BaKy()
        Dim Sauthang = Sub(f As Form, kieu As String)
                           CType(f.Controls.Find("RadioButton13", True)(0), RadioButton).Checked = True
                           f.Controls.Find("mnam", True)(0).Text = "2021"
                           f.Controls("ckieuin").Text = kieu
                       End Sub
        Dim chuong = KhaiThac(Sub(f) Sauthang(f, "In theo chương"))
        ' The six-month choice reads only the half-year file, so its single code 249 row of 100
        ' appears once, grouped by chapter.
        Assert.Equal({"XX Các tội phạm về ma túy 100"}, Tong(chuong.Dong))
        Assert.Contains("thoigian: 6 tháng  2021", chuong.ThamSo)
        Assert.Contains("ccot2: Chương", chuong.ThamSo)
        Dim donvi = KhaiThac(Sub(f)
                                 CongDon(f, "1", "2021", "2", "2021")
                                 f.Controls("ckieuin").Text = "In theo đơn vị"
                             End Sub)
        ' By unit over January and February: unit 50 sums 1 and 10 to 11, 51 has 2, and the hdata
        ' units 01 and 02 bring 4 and 20.
        Assert.Equal({"01 VKSND thành phố Phủ Lý 4", "02 VKSND huyện Duy Tiên 20", "50 Phòng thực hành quyền công tố và kiểm sát điều tra án hình sự về trật tự xã hội 11", "51 Phòng thực hành quyền công tố và kiểm sát điều tra án hình sự về kinh tế và chức vụ 2"}, Tong(donvi.Dong))
    End Sub

    <Fact>
    Public Sub LocTheoCap_DonVi_VaDieuLuat()
        BaKy()
        Dim tinh = KhaiThac(Sub(f)
                                CongDon(f, "1", "2021", "2", "2021")
                                f.Controls("Ccap").Text = "Cấp tỉnh"
                            End Sub)
        ' Cấp tỉnh counts only tdata, so code 123 drops hdata's 4 to 1 + 10 = 11, and code 174,
        ' which exists only in hdata, disappears.
        Assert.Equal({"123 Tội giết người 11", "173 Tội trộm cắp tài sản 2"}, Tong(tinh.Dong))
        Assert.Contains("capbaocao: .Cấp tỉnh", tinh.ThamSo)
        ' These handlers answer the tracuu and tradl pick-lists opened by Bkhaithac and Button1,
        ' choosing unit 50 and code 123.
        Khi("tracuu", Sub(t) ChonMa(t, "50"))
        Khi("tradl", Sub(t) ChonMa(t, "123"))
        Dim loc = KhaiThac(Sub(f)
                               CongDon(f, "1", "2021", "2", "2021")
                               Bam(f, "Bkhaithac")
                               Bam(f, "Button1")
                           End Sub)
        ' Both filters leave unit 50's code 123 rows, 1 + 10 = 11, and the parameters name the
        ' chosen unit and code.
        Assert.Equal({"123 Tội giết người 11"}, Tong(loc.Dong))
        Assert.Contains("Đơn vị 50", loc.ThamSo)
        Assert.Contains("123- Tội giết người", loc.ThamSo)
    End Sub

    <Fact>
    Public Sub Excel_GhiTheoDieuLuat_VaBaoTepDaCo()
        Dim thumuc = BaKy()
        Dim tep = Path.Combine(thumuc, "tonghop")
        ' Two runs with the same name: the first writes tonghop.xlsx, the second is refused
        ' because that file now exists.
        For lan = 1 To 2
            Khi("Chuyển dữ liệu ra File Excel theo đơn vị", Sub(h)
                                                                h.Controls.OfType(Of TextBox).Single().Text = tep
                                                                h.Controls.OfType(Of Button).First(Function(b) b.Text = "OK").PerformClick()
                                                            End Sub)
            KhaiThac(Sub(f)
                         CongDon(f, "1", "2021", "1", "2021")
                         f.Controls("ckieuin").Text = "In theo điều luật excel"
                     End Sub)
        Next
        Dim dong = MiniExcelLibs.MiniExcel.Query(tep & ".xlsx", True, "tonghop").Cast(Of IDictionary(Of String, Object)).ToList()
        ' Only January is in range, so 123 is 1 + 4 = 5 and 173 is 2.
        Assert.Equal({"123 Tội giết người 5", "173 Tội trộm cắp tài sản 2"}, dong.Select(Function(r) String.Join(" ", r("cot2"), r("cot1"), r("C3"))))
        Assert.Equal({"Đã thực hiện xong!", "Tên file không hợp lệ hoặc đã tồn tại!"}, ThongBao)
    End Sub

    <Fact>
    Public Sub KySai_BaoVaKhongLamGi()
        BaKy()
        ' A start after the end is rejected with the warning and no report.
        KhaiThac(Sub(f) CongDon(f, "2", "2021", "1", "2020"))
        ' A letter O pasted for a zero.
        KhaiThac(Sub(f) CongDon(f, "1", "2021", "2", "2O21"))
        ' Each bad period gives one warning, so exactly two appear.
        Assert.Equal({"Xem lại kỳ thống kê!- Kết quả sẽ không chính xác", "Xem lại kỳ thống kê!- Kết quả sẽ không chính xác"}, ThongBao)
    End Sub
End Class
