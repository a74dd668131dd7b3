' Stand-in for the store's helper assembly (Fennoren.Web.Util4TOPrint): reads a transfer-out from
' the store database (PostgreSQL, stubs/db/schema.sql) as the XML that the print plug-in loads.
Imports Fennoren.Web.Help

Namespace Fennoren.Web.Util4TOPrint
    Public Class ToPrintHelper
        Private Const TransferKey As String = " WHERE t.fromstore = @p0 AND t.tostore = @p1 AND t.todate = @p2::date AND t.toseries = @p3 AND t.tonumber = @p4"

        Private Shared Function KeyValues(ByVal criteria As Hashtable) As Object()
            Return {criteria("FromStore"), criteria("ToStore"), criteria("ToDate"), criteria("ToSeries"), criteria("ToNumber")}
        End Function

        Public Shared Function GetBillHeaderMessage1(ByVal storeCode As Integer, ByVal connection As IDbConnection) As String
            Return Helper.GetOptionValue4ParamKey("BillHeaderMessage1", storeCode, connection, Nothing)
        End Function

        ' <TransferOutCopy><TransferOut .../></TransferOutCopy> for the transfer that the criteria
        ' name.
        Public Shared Function GetTransferOutCopyHeader4Print(ByVal connection As IDbConnection, ByVal criteria As Hashtable, ByVal precision As String, ByVal qtyPrecision As String) As String
            Dim header As Object = Helper.NewCommand(connection,
                "SELECT xmlelement(name ""TransferOutCopy"", xmlelement(name ""TransferOut"", xmlattributes(" &
                "f.gstin AS ""StoreGSTIN"", d.gstin AS ""GSTTINNumber"", d.statename AS ""StateName"", d.gststatecode AS ""GSTStateCode"", " &
                "t.transactionvalidity AS ""TransactionValidity"", to_char(t.todate, 'DD/MM/YYYY') AS ""TransferOutDate"", " &
                "t.netquantity AS ""NetQuantity"", t.remarks AS ""Remarks"")))::text " &
                "FROM transferout t JOIN store f ON f.storecode = t.fromstore JOIN store d ON d.storecode = t.tostore" & TransferKey,
                KeyValues(criteria)).ExecuteScalar()
            Return Convert.ToString(header)
        End Function

        ' The transfer's lines as a DataSet's XML with one table, ProductDetail.
        Public Shared Function GetTransferOutCopyDetail4Print(ByVal connection As IDbConnection, ByVal criteria As Hashtable, ByVal precision As String, ByVal qtyPrecision As String, ByVal notUsed As String) As String
            Dim lines As New DataSet("ProductDetails")
            Using reader As IDataReader = Helper.NewCommand(connection,
                "SELECT alternateproductcodes AS ""AlternateProductCodes"", batchdescription AS ""BatchDescription"", productname AS ""ProductName"", " &
                "hsncode AS ""HSNCode"", quantity AS ""Quantity"", rate AS ""Rate"" FROM transferoutline t" & TransferKey,
                KeyValues(criteria)).ExecuteReader()
                lines.Tables.Add("ProductDetail").Load(reader)
            End Using
            Return lines.GetXml()
        End Function
    End Class
End Namespace
