' Stand-in for the host program's print contract: the host sets these properties on a print
' plug-in, calls CreatePrint and prints the report it gets back.
Namespace Fennoren.Shopaid.Interfaces
    Public Interface ITOPrint
        Function CreatePrint() As Object
        Property FilePath() As String
        Property ImagePath() As String
        Property Mode() As String
        Property StoreCode() As Integer
        Property TerminalNumber() As Integer
        Property TransactionDate() As Date
        Property TransactionNumber() As Integer
        Property TransactionSeries() As String
        Property ToStoreCode() As Integer
        Property Type() As String
    End Interface
End Namespace
