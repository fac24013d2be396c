''' <summary>
''' Prepares the program's shared state and the reporting period before any other form runs. On load
''' it builds the folder path and both connection strings, then copies the first row of thamso and
''' every quytac rule, in order, into the module's globals. The OK button checks the period and
''' stores it in _thang and _nam. It then writes the form title, agency and period onto Chinh's
''' labels and closes, so other forms can rely on these globals once it has closed. The exit button
''' ends the program instead.
''' </summary>
Public Class batdau
    Private Sub batdau_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ds As New DataSet
        Dim adt As OleDb.OleDbDataAdapter
        Dim i As Integer
        ' The folder of dorneza.exe, under a test runner too, ending with a separator.
        _thumuc = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("\"c, "/"c) & "\"
        _fchung = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & _thumuc & "chung\chung.mdb"
        _fdata = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & _thumuc & "data\data.mdb"

        adt = New OleDb.OleDbDataAdapter("select * from thamso", New OleDb.OleDbConnection(_fchung))
        adt.Fill(ds, "thamso")
        adt = New OleDb.OleDbDataAdapter("select dk from quytac", New OleDb.OleDbConnection(_fchung))
        adt.Fill(ds, "quytac")
        adt.Dispose()
        ' Only the first settings row is read, and a thamso table with no rows throws here.
        With ds.Tables("thamso").Rows(0)
            _bieu = .Item("bieu").ToString
            _tenbieu = .Item("tenbieu").ToString
            _sltruong = .Item("sltruong")
            _xdonvi = .Item("xdonvi").ToString
            _xtendonvi = .Item("xtendonvi").ToString
            _xcoquan = .Item("xcoquan").ToString
            _lanhdao = .Item("lanhdao").ToString
            _tlanhdao = .Item("tlanhdao").ToString
            _lapbieu = .Item("lapbieu").ToString
            _tlapbieu = .Item("tlapbieu").ToString
        End With
        _slqt = ds.Tables("quytac").Rows.Count
        ' With no rules, _slqt is 0 and ReDim _mqt(-1) gives an empty array, so the loop below
        ' does not run and kiemtra finds no faults.
        ReDim _mqt(_slqt - 1)
        For i = 0 To _slqt - 1
            _mqt(i) = ds.Tables("quytac").Rows(i)("dk").ToString
        Next
    End Sub

    Private Sub Bdongy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bdongy.Click
        Dim thang, nam As Integer
        ' Val reads only a leading number, so "3a" gives 3 and "abc" gives 0, which the range
        ' check then refuses.
        thang = Val(Tthang.Text)
        nam = Val(Tnam.Text)
        ' Months 13 and 14 are the 6- and 12-month periods, as in khaithac.
        If thang < 1 Or thang > 14 Or nam < 2019 Then
            MsgBox("Xem lại kỳ thống kê!")
            Exit Sub
        End If
        _thang = thang
        _nam = nam
        Chinh.tieudebieu.Text = _tenbieu
        Chinh.Lcoquan.Text = _xcoquan & " " & _xtendonvi
        Chinh.Lky.Text = "Kỳ thống kê: " & tenky()
        Me.Close()
    End Sub

    ''' <summary>
    ''' The End statement stops the whole program at once, without running the forms' closing
    ''' events.
    ''' </summary>
    Private Sub Bthoat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bthoat.Click
        End
    End Sub
End Class
