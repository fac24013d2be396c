' The article or chapter lookup: tracuu's list and choice, over what _xpara selects from chung.mdb.
Public Class tradl
    Protected Overrides Function danhsach() As OleDb.OleDbDataAdapter
        Return New OleDb.OleDbDataAdapter(_xpara, New OleDb.OleDbConnection(_fchung))
    End Function
End Class
