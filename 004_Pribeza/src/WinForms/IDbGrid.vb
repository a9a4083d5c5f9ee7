' Grid that loads and saves data, optionally against a parent DataTable. The parent overloads of
' SaveData and CloneData take the caller's DbTransaction and return a Boolean result.
Namespace WinForms
    Public Interface IDbGrid
        Sub LoadData(ByVal ParentDataTable As Data.DataTable)
        Sub LoadData()
        Function CloneData(ByVal ParentDataTable As Data.DataTable, ByVal Transaction As System.Data.Common.DbTransaction) As Boolean
        Function SaveData(ByVal ParentDataTable As Data.DataTable, ByVal Transaction As System.Data.Common.DbTransaction) As Boolean
        Function SaveData() As Boolean
        Sub FinalizeData()
    End Interface
End Namespace
