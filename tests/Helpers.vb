
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' A fresh program folder for each test, SQL on its period file, and a timer that closes the
''' modal dialogs (message boxes, pick-lists) that the forms open.
''' </summary>
Public Module Helpers
    ''' <summary>The texts of the message boxes closed since the last Moi.</summary>
    Public ThongBao As New List(Of String)
    Private ReadOnly xuly As New Dictionary(Of String, Action(Of Form))
    Private WithEvents dongho As Timer
    Private loi As Exception

    ''' <summary>A fresh program folder, with March 2021 chosen in batdau as a user does.</summary>
    Public Function Moi() As String
        Dim goc As String = Path.GetDirectoryName(GetType(Helpers).Assembly.Location)
        Dim thumuc As String = Path.Combine(Path.GetTempPath(), "b11_" & Guid.NewGuid().ToString("N"))
        For Each tep In {"chung/chung.mdb", "data/mau.mdb", "b11/bcchuan.rdlc", "b11/dvbc.rdlc", "b11/inloi.rdlc"}
            Directory.CreateDirectory(Path.GetDirectoryName(Path.Combine(thumuc, tep)))
            File.Copy(Path.Combine(goc, tep), Path.Combine(thumuc, tep))
        Next
        _thumuc = thumuc & "\"
        _fchung = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & _thumuc & "chung\chung.mdb"
        ThongBao.Clear()
        xuly.Clear()
        ' Each test starts with new forms, as a new start of the program does.
        For Each p In GetType(Global.b11.My.MyProject.MyForms).GetProperties()
            If GetType(Form).IsAssignableFrom(p.PropertyType) Then p.SetValue(Forms, Nothing)
        Next
        If dongho Is Nothing Then
            dongho = New Timer With {.Interval = 30}
            dongho.Start()
        End If
        ChonKy("3", "2021")
        Return thumuc
    End Function

    ''' <summary>Gives batdau a period and presses its OK.</summary>
    Public Sub ChonKy(thang As String, nam As String)
        Khi("batdau", Sub(f)
                          f.Controls("Tthang").Text = thang
                          f.Controls("Tnam").Text = nam
                          Bam(f, "Bdongy")
                      End Sub)
        Forms.batdau.ShowDialog()
    End Sub

    ''' <summary>The program's default form instances, as its own code reaches them.</summary>
    Friend ReadOnly Property Forms As Global.b11.My.MyProject.MyForms
        Get
            Return Global.b11.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Runs lam on the next form named ten that opens (modal or not).</summary>
    Public Sub Khi(ten As String, lam As Action(Of Form))
        xuly(ten) = lam
    End Sub

    ''' <summary>Clicks a menu item that opens the form named ten, runs lam on that form, then closes it.</summary>
    Public Sub Mo(menu As ToolStripMenuItem, ten As String, lam As Action(Of Form))
        loi = Nothing
        Khi(ten, Sub(f)
                     lam(f)
                     ' Closing validates the last field again: a pick-list it opens is closed too.
                     Khi("tracuu", Sub(t) t.Close())
                     Khi("tradl", Sub(t) t.Close())
                     If f.Visible Then f.Close()
                 End Sub)
        menu.PerformClick()
        If loi IsNot Nothing Then Throw New Exception("In " & ten & ": " & loi.Message, loi)
    End Sub

    ''' <summary>Clicks a cell of the grid, as the mouse does.</summary>
    Public Sub ChonO(luoi As DataGridView, hang As Integer, cot As Integer)
        Dim o = luoi.GetCellDisplayRectangle(cot, hang, False)
        Dim bam = New MouseEventArgs(MouseButtons.Left, 1, o.X + 2, o.Y + 2, 0)
        For Each ten In {"OnMouseDown", "OnMouseUp"}
            GetType(DataGridView).GetMethod(ten, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(luoi, {bam})
        Next
    End Sub

    ''' <summary>Types chu into the cell being edited, as the keyboard does.</summary>
    Public Sub Go(luoi As DataGridView, chu As String)
        luoi.EditingControl.Text = chu
    End Sub

    ''' <summary>Presses Tab in the grid.</summary>
    Public Sub Tab(luoi As DataGridView)
        GetType(DataGridView).GetMethod("ProcessDialogKey", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(luoi, {Keys.Tab})
    End Sub

    ''' <summary>Clicks the row of code ma in a pick-list (tracuu, tradl), as the mouse does.</summary>
    Public Sub ChonMa(t As Form, ma As String)
        Dim lds = CType(t.Controls("lds"), ListView)
        lds.Items.Cast(Of ListViewItem).First(Function(x) x.Text = ma).Selected = True
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(lds, {EventArgs.Empty})
    End Sub

    Public Sub Bam(f As Control, ten As String)
        CType(f.Controls.Find(ten, True)(0), Button).PerformClick()
    End Sub

    Private Sub dongho_Tick(sender As Object, e As EventArgs) Handles dongho.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Visible Then Continue For
            If f.GetType().Name = "MessageBoxForm" Then
                ThongBao.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                f.Close()
            ElseIf f.GetType().Name = "ThreadExceptionDialog" Then
                ' An exception that a form's handler let through.
                loi = New Exception(String.Join(" ", f.Controls.Cast(Of Control).Select(Function(c) c.Text)))
                f.Close()
            ElseIf xuly.ContainsKey(If(f.Name = "", f.Text, f.Name)) Then
                ' A form of the program by its name, an InputBox by its title.
                Dim ten As String = If(f.Name = "", f.Text, f.Name)
                Dim lam As Action(Of Form) = xuly(ten)
                xuly.Remove(ten)
                ' Run from the message loop, not inside Tick: Mono holds back a timer's ticks
                ' while its handler runs, and lam may open a message box.
                f.BeginInvoke(New Action(Sub()
                                             Try
                                                 lam(f)
                                             Catch ex As Exception
                                                 loi = ex
                                                 f.Close()
                                             End Try
                                         End Sub))
            End If
        Next
    End Sub

    ''' <summary>The parameters and the rows that a report viewer shows.</summary>
    Public Function BaoCao(f As Form) As (ThamSo As String, Dong As DataTable)
        Dim xem = f.Controls.Find("ReportViewer1", True)(0)
        Return (xem.Controls.OfType(Of Label).Single().Text, CType(xem.Controls.OfType(Of DataGridView).Single().DataSource, DataTable))
    End Function

    ''' <summary>Runs SQL on a database file; returns the first column of each row.</summary>
    Public Function Sql(tep As String, lenh As String) As List(Of String)
        Dim kq As New List(Of String)
        Using cn As New SqliteConnection("Data Source=" & tep.Replace("\", "/") & ";Version=3"), cm As New SqliteCommand(lenh, cn)
            cn.Open()
            Using rd = cm.ExecuteReader()
                Do While rd.Read()
                    kq.Add(rd(0).ToString())
                Loop
            End Using
        End Using
        Return kq
    End Function

    ''' <summary>Makes the period file refuse a delete from tdata, and an update that sets C3 below 0.</summary>
    Public Sub TuChoiGhi()
        Data("create trigger khoa before delete on tdata begin select raise(abort,'khoa'); end")
        Data("create trigger kiem before update on tdata when new.C3<0 begin select raise(abort,'C3<0'); end")
    End Sub

    ''' <summary>SQL on the current period file.</summary>
    Public Function Data(lenh As String) As List(Of String)
        Return Sql(Mid(_fdata, InStr(_fdata, "Data Source=") + 12), lenh)
    End Function
End Module
