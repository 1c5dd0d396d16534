' Declares a search-core contract: table data, column descriptions and creating an instance.
Imports RenreNex
Namespace SearchEngin
    Public Interface IBaseCore(Of SrvTableName)
        Function FindCIData() As DataTable
        Function FindFields() As List(Of ClsColumn)
        Function CreateInstance() As Object
    End Interface
End Namespace
