' Does the host program's part: sets one transfer-out on the print plug-in, creates its copy and
' writes the report to standard output.
' Arguments: fromStore toStore yyyy-MM-dd series number type
Imports DevExpress.XtraReports.UI
Imports Fennoren.Shopaid.Interfaces

Module Program
    Sub Main(ByVal args() As String)
        Dim print As ITOPrint = New Fennoren.TO.Transaction.OblaLin()
        print.StoreCode = CInt(args(0))
        print.ToStoreCode = CInt(args(1))
        print.TransactionDate = Date.ParseExact(args(2), "yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture)
        print.TransactionSeries = args(3)
        print.TransactionNumber = CInt(args(4))
        print.Type = args(5)
        CType(print.CreatePrint(), XtraReport).ExportToText(Console.OpenStandardOutput())
    End Sub
End Module
