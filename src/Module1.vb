Module Module1
    ' The level that the forms work on: tdata (province), hdata (district) or haicap (both).
    Public _bang As String = "haicap"
    ' The program's folder, ending with a separator, and the connection strings of its databases.
    Public _thumuc, _fchung, _fdata As String
    ' The settings of thamso in chung.mdb.
    Public _bieu, _tenbieu, _xdonvi, _xtendonvi, _xcoquan, _lanhdao, _tlanhdao, _lapbieu, _tlapbieu As String
    Public _sltruong As Integer
    ' The check rules of quytac, in order: each is an SQL condition that is true for a faulty row.
    Public _mqt() As String
    Public _slqt As Integer
    ' A lookup dialog lists what _xpara selects and returns the chosen code in _xgiatri.
    Public _xgiatri, _xpara As String
    ' The period chosen at start: month 1..12, 13 for 6 months or 14 for 12 months, and the year.
    Public _thang, _nam As Integer

    ' The noidung of the row of bang whose ma is the code and that meets dieukien, or "" when none does.
    Public Function htracuu(ByVal ma As String, ByVal ketnoi As String, ByVal bang As String, ByVal dieukien As String) As String
        Dim dt As New DataTable
        Dim adt As New OleDb.OleDbDataAdapter("select noidung from " & bang & " where ma=? and " & dieukien, New OleDb.OleDbConnection(ketnoi))
        adt.SelectCommand.Parameters.AddWithValue("?", ma)
        adt.Fill(dt)
        adt.Dispose()
        If dt.Rows.Count = 0 Then Return ""
        Return dt.Rows(0)("noidung").ToString
    End Function

    ' The period as the reports name it, e.g. "Tháng 3/2021", "6 tháng 2022" or "12 tháng 2022".
    Public Function tenky() As String
        If _thang = 13 Then Return "6 tháng " & _nam
        If _thang = 14 Then Return "12 tháng " & _nam
        Return "Tháng " & _thang & "/" & _nam
    End Function
End Module
