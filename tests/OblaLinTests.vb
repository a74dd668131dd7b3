' Runs OblaLin as the host does, on the transfers of testdata.sql.
Imports DevExpress.XtraReports.UI
Imports Fennoren.Shopaid.Interfaces
Imports Fennoren.TO.Transaction
Imports Xunit

Public Class OblaLinTests
    Private Shared Function CreatePrint(ByVal fromStore As Integer, ByVal toStore As Integer, Optional ByVal number As Integer = 1) As XtraReport
        Dim print As ITOPrint = New OblaLin()
        print.StoreCode = fromStore
        print.ToStoreCode = toStore
        print.TransactionDate = New Date(2026, 12, 1)
        print.TransactionSeries = "TT"
        print.TransactionNumber = number
        print.Type = "Transfer Out"
        Return CType(print.CreatePrint(), XtraReport)
    End Function

    ''' <summary>
    ''' Only the bands' direct controls are searched, so a cell inside a table cannot be found here.
    ''' The Text returned is what CreatePrint set, because no export has bound rows yet.
    ''' </summary>
    Private Shared Function Label(ByVal report As XtraReport, ByVal name As String) As String
        Return report.Bands.SelectMany(Function(b) b.Controls).First(Function(c) c.Name = name).Text
    End Function

    <Fact>
    Public Sub CreatePrintFillsTheCopyFromTheTransferAndItsStores()
        Dim report As XtraReport = CreatePrint(9001, 9011)
        Assert.Equal("Test Sender" & vbCrLf & "Test header message" & vbCrLf & "1 Hill Road Floor 2" & vbCrLf & "Phone : 020-111" & vbCrLf &
                     "GST Number : GSTSEND" & vbCrLf & vbCrLf & "Transfer Out" & vbCrLf, Label(report, "lblHeader"))
        Assert.Equal("TT1", Label(report, "lblTONo"))
        Assert.Equal(" Date : 01/12/2026", Label(report, "lblTODate"))
        Assert.Equal("Dest Full", Label(report, "lblToStore"))
        Assert.Equal("A1 A2 A3", Label(report, "lblStrAddress"))
        Assert.Equal("GST Number : GSTDEST", Label(report, "lblGSTNumber"))
        ' With store 9012 as destination the label is wholly empty, with no "GST Number :" prefix
        ' left behind.
        Assert.Equal("", Label(CreatePrint(9001, 9012), "lblGSTNumber"))
        ' The words come from Helper.AmountInWords on 156.50: 15650 paise gives "One Hundred Fifty
        ' Six" for 156, then "Fifty" for the 50 paise.
        Assert.Equal("Rupees One Hundred Fifty Six and Fifty Paise Only", Label(report, "lblMRPValue"))
        Assert.Equal("Remarks : Test remarks", Label(report, "lblRemarks"))
        Assert.Equal("Test footer", Label(report, "lblGreetings"))
    End Sub

    ' Printed twice, on a machine whose decimal mark is a point and on one where it is a comma.
    <Theory>
    <InlineData("en-IN", "125.00", "31.50", "156.50")>
    <InlineData("de-DE", "125,00", "31,50", "156,50")>
    Public Sub PrintShowsEachLineAtQuantityTimesRateAndTheTotals(ByVal culture As String, ByVal amount1 As String, ByVal amount2 As String, ByVal total As String)
        ' The thread's culture is saved and put back in Finally, because xUnit may run the next
        ' test on this same thread, which would otherwise keep the changed decimal mark.
        Dim machineCulture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo(culture)
        Try
            Dim report As XtraReport = CreatePrint(9001, 9011)
            ' The same report is exported twice, and each export raises BeforePrint again; the
            ' second export must still show 156.50 and not a total added up twice.
            For Each print As Integer In {1, 2}
                Dim stream As New IO.MemoryStream()
                report.ExportToText(stream)
                ' Lines are split on both CRLF and LF: XRTable.Print joins rows with vbCrLf, while
                ' StreamWriter.WriteLine ends lines with the platform's newline.
                Dim lines() As String = Text.Encoding.UTF8.GetString(stream.ToArray()).Split({vbCrLf, vbLf}, StringSplitOptions.None)
                ' Quantity and rate keep a point in both cultures; only the amount, 2.5 × 50.00 =
                ' 125.00, takes the culture's decimal mark.
                Assert.Contains("ALT1 | B1 | Tea | 0902 | 2.5 | 50.00 | " & amount1, lines)
                ' 3 × 10.50 = 31.50.
                Assert.Contains("ALT2 | B2 | Sugar | 1701 | 3 | 10.50 | " & amount2, lines)
                ' The total row holds 2.5 + 3 = 5.5 as quantity, an empty rate cell, and 125.00 +
                ' 31.50 = 156.50 as amount.
                Assert.Contains("Total | 5.5 |  | " & total, lines)
            Next
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = machineCulture
        End Try
    End Sub

    <Fact>
    Public Sub CancelledTransferAddsCancelledAfterTheType()
        ' Transfer number 2 is the cancelled one, so "-Cancelled" follows the type on the header's
        ' last line.
        Assert.EndsWith(vbCrLf & "Transfer Out-Cancelled" & vbCrLf, Label(CreatePrint(9001, 9011, 2), "lblHeader"))
    End Sub

    <Fact>
    Public Sub UnknownSendingStoreThrows()
        ' Assert.Throws(Of ApplicationException) passes only on that exact type, not on a
        ' subclass. The message ends with the name of the procedure that found no sending store
        ' 9099.
        Dim ex As ApplicationException = Assert.Throws(Of ApplicationException)(Function() CreatePrint(9099, 9011))
        Assert.EndsWith("-ssp_GetStoreDetails4PrintOut", ex.Message)
    End Sub

    <Theory>
    <InlineData(9011, "Pune - 411002")>
    <InlineData(9012, "Pune")>
    <InlineData(9013, "Pune")>
    <InlineData(9014, "Pune")>
    <InlineData(9015, "411003")>
    <InlineData(9016, "411004")>
    <InlineData(9017, "")>
    <InlineData(9018, "")>
    Public Sub CityLineOfTheDestination(ByVal toStore As Integer, ByVal expected As String)
        ' Both city and pin code give "city - pin". Either one alone is shown by itself, and
        ' neither gives an empty line.
        Assert.Equal(expected, Label(CreatePrint(9001, toStore), "lblCityNPinCode"))
    End Sub

    <Theory>
    <InlineData(9001, "Test Sender")>
    <InlineData(9002, "Second Sender")>
    <InlineData(9003, "Own Brand")>
    Public Sub BrandNameFallsBackToTheStoreName(ByVal fromStore As Integer, ByVal expected As String)
        Assert.StartsWith(expected & vbCrLf, Label(CreatePrint(fromStore, 9011), "lblHeader"))
    End Sub

    <Theory>
    <InlineData(9011, "Maharashtra & 27")>
    <InlineData(9012, "")>
    <InlineData(9013, "")>
    Public Sub PlaceOfSupplyNeedsAStateCode(ByVal toStore As Integer, ByVal expected As String)
        ' The state name and the GST state code are joined by " & ". A destination without a state
        ' code gets an empty label.
        Assert.Equal(expected, Label(CreatePrint(9001, toStore), "lblPlaceOfSupply"))
    End Sub
End Class
