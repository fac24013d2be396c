' Test helpers: the tests run one after another on one UI thread, from the program's own start,
' with message boxes closed (their text kept) and modal lookups answered as a user would.
Imports System.Threading
Imports Mono.Data.Sqlite

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Module Giup
    ' The text of every message box shown in the current test, in order.
    Friend ThongBao As New List(Of String)
    ' What a user does in a modal form, by form name; each runs once, when the form is shown.
    Friend TraLoi As New Dictionary(Of String, Action(Of Form))

    Private ReadOnly viec As New Concurrent.BlockingCollection(Of Action)
    Private luong As Thread
    Private dongho As Windows.Forms.Timer
    Private ReadOnly daxong As New HashSet(Of Form)

    ' Runs a test body on the UI thread, after a clean start: empty tables, no period files, and
    ' batdau's loading with the period entered.
    Friend Sub Chay(body As Action, Optional thang As String = "3", Optional nam As String = "2021")
        If luong Is Nothing Then
            luong = New Thread(Sub()
                                   For Each buoc In viec.GetConsumingEnumerable()
                                       buoc()
                                   Next
                               End Sub)
            luong.SetApartmentState(ApartmentState.STA)
            luong.IsBackground = True
            luong.Start()
        End If
        Dim loi As Exception = Nothing
        Dim xong As New ManualResetEventSlim
        viec.Add(Sub()
                     Try
                         BatDau(thang, nam)
                         body()
                     Catch ex As Exception
                         loi = ex
                     Finally
                         For Each f In Application.OpenForms.Cast(Of Form).ToList()
                             f.Dispose()
                         Next
                         xong.Set()
                     End Try
                 End Sub)
        xong.Wait()
        If loi IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(loi).Throw()
    End Sub

    Private Sub BatDau(thang As String, nam As String)
        ThongBao.Clear()
        TraLoi.Clear()
        daxong.Clear()
        If dongho Is Nothing Then
            dongho = New Windows.Forms.Timer With {.Interval = 50}
            AddHandler dongho.Tick, AddressOf Xem
            dongho.Start()
        End If
        Dim f = Man.batdau
        f.Show()
        For Each tep In IO.Directory.GetFiles(_thumuc & "data", "B*")
            IO.File.Delete(tep)
        Next
        Sql("delete from tdata; delete from hdata; delete from tongdata; delete from sqlite_sequence")
        f.Tthang.Text = thang
        f.Tnam.Text = nam
        f.Bdongy.PerformClick()
    End Sub

    ' The program's default form instances, as its own code names them.
    Friend ReadOnly Property Man As Global.dorneza.My.MyProject.MyForms
        Get
            Return Global.dorneza.My.MyProject.Forms
        End Get
    End Property

    Private Sub Xem(sender As Object, e As EventArgs)
        For Each f In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name = "MessageBoxForm" Then
                ThongBao.Add(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f))
                ' Its first button (OK, or yes to a file dialog's question whether to replace a file).
                f.AcceptButton.PerformClick()
            ElseIf f.Visible AndAlso TraLoi.ContainsKey(f.Name) Then
                Dim viecnay = TraLoi(f.Name)
                TraLoi.Remove(f.Name)
                daxong.Add(f)
                Try
                    viecnay(f)
                Catch ex As Exception
                    ThongBao.Add("[" & f.Name & ": " & ex.Message & "]")
                    f.Close()
                End Try
            ElseIf f.Visible AndAlso f.Modal AndAlso Not daxong.Contains(f) Then
                ' A dialog that the test did not expect is closed and noted.
                ThongBao.Add("[" & f.Name & "]")
                f.Close()
            End If
        Next
    End Sub

    ' Lets the program handle what it has posted, message boxes and lookups among it.
    Friend Sub Cho(Optional lan As Integer = 5)
        For i = 1 To lan
            Application.DoEvents()
            Thread.Sleep(60)
        Next
        Application.DoEvents()
    End Sub

    ' Clicks a button as a user does: the focus moves to it first.
    Friend Sub Bam(nut As Button)
        nut.Focus()
        Cho(1)
        nut.PerformClick()
        Cho(1)
    End Sub

    ' Types a value into a box and moves on to the next control, as Tab does, so that the box is
    ' checked (Validating) the way the program checks it.
    Friend Sub Go(hop As Control, giatri As String, sau As Control)
        hop.Focus()
        Cho(1)
        hop.Text = giatri
        sau.Focus()
        Cho()
    End Sub

    ' The codes that the last lookup listed.
    Friend DanhSach As List(Of String)

    ' Chooses the row with the code ma in a lookup (tracuu or tradl) and clicks "Chọn".
    Friend Sub Chon(f As Form, ma As String)
        Dim tc = CType(f, tracuu)
        Dim dong = tc.dluoi.Rows.Cast(Of DataGridViewRow)()
        DanhSach = dong.Select(Function(r) r.Cells(0).Value.ToString).ToList()
        tc.dluoi.CurrentCell = dong.First(Function(r) r.Cells(0).Value.ToString = ma).Cells(0)
        tc.Bchon.PerformClick()
    End Sub

    ' Types a path into a save dialog (its form has no name) and clicks Save.
    Friend Sub ChonFile(duongdan As String)
        TraLoi("") = Sub(f)
                         f.BeginInvoke(New Action(Sub()
                                                      f.Controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = duongdan
                                                      f.Controls.OfType(Of Button).First(Function(b) b.Text = "Save").PerformClick()
                                                  End Sub))
                     End Sub
    End Sub

    ' Makes the period file data\B18<kỳ>.t01, a copy of the empty data.mdb, with the rows given as
    ' "table unit article C3".
    Friend Sub KyFile(ky As String, ParamArray dong() As String)
        Dim tep = "data\B18" & ky & ".t01"
        IO.File.Copy((_thumuc & "data\data.mdb").Replace("\", "/"), (_thumuc & tep).Replace("\", "/"))
        For Each d In dong
            Dim o = d.Split(" "c)
            Sql($"insert into {o(0)} (dv,dl,c3) values ('{o(1)}','{o(2)}',{o(3)})", tep)
        Next
    End Sub

    ' Enters a new row through nhap at the level bang, as a user does: unit, article, C3, C4, ...
    Friend Sub Them(bang As String, donvi As String, dieuluat As String, ParamArray cot() As Integer)
        _bang = bang
        Dim f = Man.nhap
        f.Show()
        f.Bthem.PerformClick()
        f.dv.Text = donvi
        f.Tdl.Text = dieuluat
        For i = 1 To cot.Length
            f.Controls("TextBox" & i).Text = cot(i - 1)
        Next
        f.Bghi.PerformClick()
        f.Close()
    End Sub

    ' Types a value into a grid cell, as a user does.
    Friend Sub Sua(luoi As DataGridView, dong As Integer, cot As Integer, giatri As String)
        luoi.CurrentCell = luoi.Rows(dong).Cells(cot)
        luoi.Focus()
        luoi.BeginEdit(True)
        luoi.EditingControl.Text = giatri
        luoi.EndEdit()
    End Sub

    ' The articles (column dl) of the rows that a grid shows, without the row for a new entry.
    Friend Function DieuLuat(luoi As DataGridView) As String()
        Return luoi.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells(1).Value.ToString).ToArray()
    End Function

    ' Filters the list of nhap or fsua by unit and article with "Lọc", and returns the articles
    ' it then lists.
    Friend Function Loc(f As Form, madonvi As String, madieuluat As String) As String()
        Dim o = Function(ten As String) f.Controls.Find(ten, True)(0)
        o("ldv").Text = madonvi
        o("ldong").Text = madieuluat
        Bam(o("Button1"))
        Return DieuLuat(o("dluoi"))
    End Function

    ' Opens nhap or fsua (ten) through a menu item of Chinh, as a user does, and there presses
    ' ">|", "Hiện danh sách", "Quay lại" on row dong of the grid and "Thoát". Returns the articles
    ' that the grid listed.
    Friend Function DanhSachQuaMenu(muc As ToolStripMenuItem, ten As String, dong As Integer) As String()
        Dim danhsach As String() = Nothing
        TraLoi(ten) = Sub(f)
                          Dim o = Function(nut As String) f.Controls.Find(nut, True)(0)
                          Bam(o("last"))
                          Bam(o("Bshowdata"))
                          Dim luoi As DataGridView = o("dluoi")
                          danhsach = DieuLuat(luoi)
                          luoi.CurrentCell = luoi.Rows(dong).Cells(0)
                          Bam(o("bthungt"))
                          Bam(o("Bthoat"))
                      End Sub
        muc.PerformClick()
        Return danhsach
    End Function

    ' Sends a typed character through a box's key handling, as a key press does; True when the
    ' box refuses it.
    Friend Function Phim(hop As Control, c As Char) As Boolean
        Dim e As New KeyPressEventArgs(c)
        GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(hop, {e})
        Return e.Handled
    End Function

    ' Runs SQL on data.mdb (or another file) and returns what it selects.
    Friend Function Sql(lenh As String, Optional tep As String = "data\data.mdb") As DataTable
        Dim dt As New DataTable
        Using con As New SqliteConnection("Data Source=" & (_thumuc & tep).Replace("\", "/"))
            con.Open()
            Using cm As New SqliteCommand(lenh, con)
                dt.Load(cm.ExecuteReader())
            End Using
        End Using
        Return dt
    End Function
End Module
