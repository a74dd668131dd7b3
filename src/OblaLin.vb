' Builds a printable transfer-out slip as an RTOPrintOblaLin report object. Callers set the store
' codes, transaction series, number, date and Type through the properties, then call CreatePrint.
' It opens a connection and fetches the transfer header and detail XML through ToPrintHelper. It
' then loads the sending and receiving store details through a stored procedure, fills the report
' labels, and binds the detail rows. Line values are totalled for the amount in words, and the
' connection is closed in Finally whether or not the build succeeds.
Imports System.Xml
Imports System.Data
Imports Fennoren.Shopaid.Interfaces

Public Class OblaLin
    Implements ITOPrint

#Region "Declaration"

    Dim Con As Common.DbConnection
    Dim Cmd As Common.DbCommand

#End Region

#Region "ITOPrint Members"

    ''' <summary>
    ''' Returns the filled report as Object, or rethrows any failure. All data comes from the Print_
    ''' fields, so every property it reads must be set beforehand.
    ''' </summary>
    Public Function CreatePrint() As Object Implements ITOPrint.CreatePrint
        Dim dbConnection As IDbConnection
        Dim strPrecision As String
        Dim strAmountInWords As String
        Dim strQtyPrecision As String
        Try
            dbConnection = Fennoren.Web.Help.Helper.GetConnection
            If dbConnection.State <> ConnectionState.Open Then
                dbConnection.Open()
            End If
            ' The printed transfer number is the series text with the number appended directly,
            ' with no separator; for example, series "A" and number 15 give "A15".
            Dim toNumber As String = Print_TransactionSeries & Print_TransactionNumber

            ' The same criteria table drives both the header and the detail lookups, keyed by
            ' transfer date, number, series and the sending and receiving stores.
            Dim SearchCriteria As New Hashtable
            SearchCriteria.Add("ToDate", Print_TransactionDate)
            SearchCriteria.Add("ToNumber", Print_TransactionNumber)
            SearchCriteria.Add("ToStore", Print_ToStoreCode)
            SearchCriteria.Add("FromStore", Print_StoreCode)
            SearchCriteria.Add("ToSeries", Print_TransactionSeries)

            Dim strTOCopyHeader As String = Fennoren.Web.Util4TOPrint.ToPrintHelper.GetTransferOutCopyHeader4Print(dbConnection, SearchCriteria, strPrecision, strQtyPrecision)

            ' Each key is reassigned to the property values before the detail call, so the detail
            ' lookup sees the same criteria as the header lookup whatever the header call left in
            ' the table.
            SearchCriteria("ToDate") = Print_TransactionDate
            SearchCriteria("ToNumber") = Print_TransactionNumber
            SearchCriteria("ToStore") = Print_ToStoreCode
            SearchCriteria("FromStore") = Print_StoreCode
            SearchCriteria("ToSeries") = Print_TransactionSeries

            Dim strTOCopyDetail As String = Fennoren.Web.Util4TOPrint.ToPrintHelper.GetTransferOutCopyDetail4Print(dbConnection, SearchCriteria, strPrecision, strQtyPrecision, "")

            '------ store details ----------

            Dim strResult As String = Web.Help.Helper.GetResult4StoredProcedure("ssp_GetStoreDetails4PrintOut", Print_StoreCode)
            Dim doc As New XmlDocument()
            ' A reply without a StoreDetails element is treated as error text, and it is thrown
            ' with the procedure name appended.
            If strResult.Contains("<StoreDetails>") Then
                doc.LoadXml(strResult)
            Else
                Throw New ApplicationException(strResult & "-" & "ssp_GetStoreDetails4PrintOut")
            End If

            ' Only the first Store node is used. Each attribute below is read through .Value
            ' directly, so the reply must carry all of them.
            Dim nodeStore As XmlNode = doc.SelectSingleNode("//StoreDetails/Store")
            Dim StrAdd1 As String = nodeStore.Attributes("Address1").Value
            Dim StrAdd2 As String = nodeStore.Attributes("Address2").Value
            Dim StrAdd3 As String = nodeStore.Attributes("Address3").Value
            Dim StrPhone As String = nodeStore.Attributes("LandLine").Value
            Dim strStoreBrandName As String
            ' An empty brand name, or the literal text "Null", falls back to StoreName for the top
            ' line of the slip.
            If nodeStore.Attributes("StoreBrandName").Value = "" Or nodeStore.Attributes("StoreBrandName").Value = "Null" Then
                strStoreBrandName = nodeStore.Attributes("StoreName").Value
            Else
                strStoreBrandName = nodeStore.Attributes("StoreBrandName").Value
            End If
            ' Amount precision comes from the sending store's Precision attribute. Quantity
            ' precision is fetched separately for the same store.
            strPrecision = Web.Help.Helper.GetPrecision4FormatFnc(nodeStore.Attributes("Precision").Value)
            strQtyPrecision = Web.Help.Helper.GetPrecision4XtraReportQty(dbConnection, False, Print_StoreCode, False, Nothing, False, Nothing)
            Dim StoreName As String = nodeStore.Attributes("StoreName").Value

            '---------------------- for toStoreAddress ---------------------

            Dim strResultToStorePrint As String = Web.Help.Helper.GetResult4StoredProcedure("ssp_GetStoreDetails4PrintOut", Print_ToStoreCode)
            Dim doctoStore As New XmlDocument()
            ' The receiving store goes through the same lookup and the same error check as the
            ' sending store, but only its address parts, name, city and pincode are used.
            If strResultToStorePrint.Contains("<StoreDetails>") Then
                doctoStore.LoadXml(strResultToStorePrint)
            Else
                Throw New ApplicationException(strResultToStorePrint & "-" & "ssp_GetStoreDetails4PrintOut")
            End If
            Dim nodeToStore As XmlNode = doctoStore.SelectSingleNode("//StoreDetails/Store")
            Dim StrtoAdd1 As String = nodeToStore.Attributes("Address1").Value
            Dim StrtoAdd2 As String = nodeToStore.Attributes("Address2").Value
            Dim StrtoAdd3 As String = nodeToStore.Attributes("Address3").Value
            Dim TostoreName As String = nodeToStore.Attributes("StoreName").Value
            ''--------------------------- GST ------------------------
            Dim nodeDocTOCopyHeader As XmlNode
            Dim docTOCopyHeader As New XmlDocument
            docTOCopyHeader.LoadXml(strTOCopyHeader)
            ' The header XML supplies the two GST numbers, the place of supply, the validity flag,
            ' the transfer date, the net quantity and the remarks used below.
            nodeDocTOCopyHeader = docTOCopyHeader.DocumentElement.SelectSingleNode("//TransferOutCopy/TransferOut")
            Dim StoreGstin As String = nodeDocTOCopyHeader.Attributes("StoreGSTIN").Value        'Gstin No for Copy Header 
            Dim GSTTin As String = nodeDocTOCopyHeader.Attributes("GSTTINNumber").Value          'Gstin No for Billno 
            Dim strPlaceOfSupply As String = ""

            If Not nodeDocTOCopyHeader.Attributes("GSTStateCode").Value Is Nothing Then
                ' Place of supply is filled only for a real state code: empty or "0" leaves it
                ' blank. Otherwise the state name and code are joined, so name X with code 7 gives
                ' "X & 7".
                If nodeDocTOCopyHeader.Attributes("GSTStateCode").Value <> "" AndAlso nodeDocTOCopyHeader.Attributes("GSTStateCode").Value <> "0" Then
                    strPlaceOfSupply = nodeDocTOCopyHeader.Attributes("StateName").Value & " & " & nodeDocTOCopyHeader.Attributes("GSTStateCode").Value
                End If
            End If

            'footer message start 
            Dim FooterMsg As String = Web.Help.Helper.GetOptionValue4ParamKey("TOutFooterMsg", Print_StoreCode, dbConnection, Nothing)
            'footer message over

            '------------------Header for Bill page-----------------------------------------'

            Dim strBillHeaderMessage As String = Fennoren.Web.Util4TOPrint.ToPrintHelper.GetBillHeaderMessage1(Print_StoreCode, dbConnection)

            ' The header block stacks brand name, header message, address, phone and GST number on
            ' separate lines. Trim only strips outer spaces, so empty Address2 between "A" and "C"
            ' still prints "A  C".
            Dim finalStrForBill As String = strStoreBrandName + vbCrLf + strBillHeaderMessage + vbCrLf + _
                                            Trim(StrAdd1 + " " + StrAdd2 + " " + StrAdd3) + vbCrLf + _
                                            Trim("Phone : " + StrPhone) + vbCrLf + _
                                            Trim("GST Number : " + StoreGstin)

            Dim report As New RTOPrintOblaLin()
            report.lblPlaceOfSupply.Text = strPlaceOfSupply
            ' A TransactionValidity of 1 marks the transfer as cancelled, and "-Cancelled" is
            ' appended to the Type text in the header.
            If nodeDocTOCopyHeader.Attributes("TransactionValidity").Value = 1 Then
                report.lblHeader.Text = finalStrForBill + vbCrLf + vbCrLf + Type + "-Cancelled" + vbCrLf
            Else
                report.lblHeader.Text = finalStrForBill + vbCrLf + vbCrLf + Type + vbCrLf
            End If

            report.lblTONo.Text = toNumber
            report.lblTODate.Text = " Date : " + nodeDocTOCopyHeader.Attributes("TransferOutDate").Value
            report.lblToStore.Text = TostoreName

            ' ReadXml infers the tables from the detail XML. The DataMember and binding paths
            ' below expect that schema to contain a table named ProductDetail.
            Dim DsTOCopyDetail As New DataSet("ProductDetail")
            Dim readerTOCopyDetail As New System.IO.StringReader(strTOCopyDetail)
            DsTOCopyDetail.ReadXml(readerTOCopyDetail)

            report.DataSource = DsTOCopyDetail
            '---------------------------------------
            Dim dblTotalValue As Double
            dblTotalValue = 0
            ' Runs before binding, so the report shows each quantity as a positive
            ' invariant-culture string. For example, quantity -3 at rate 12.5 becomes "3" and adds
            ' 37.5 to the total. Val reads only the leading numeric part of each value.
            For Each row As DataRow In DsTOCopyDetail.Tables(0).Rows
                row("Quantity") = Math.Abs(Val(row("Quantity"))).ToString(Globalization.CultureInfo.InvariantCulture)
                dblTotalValue = dblTotalValue + (Val(row("Quantity")) * Val(row("Rate")))

            Next
            '-----------------------------------------*
            report.DataMember = "ProductDetail"
            ' Each report cell binds to one column of the ProductDetail table, so the columns
            ' named here must exist in the detail XML.
            report.cellEANCode.DataBindings.Add("Text", DsTOCopyDetail, "ProductDetail.BatchDescription")
            report.cellPName.DataBindings.Add("Text", DsTOCopyDetail, "ProductDetail.ProductName")
            report.cellHSNCode.DataBindings.Add("Text", DsTOCopyDetail, "ProductDetail.HSNCode")
            report.cellAltCode.DataBindings.Add("Text", DsTOCopyDetail, "ProductDetail.AlternateProductCodes")
            report.cellQty.DataBindings.Add("Text", DsTOCopyDetail, "ProductDetail.Quantity")
            report.cellRate.DataBindings.Add("Text", DsTOCopyDetail, "ProductDetail.Rate")
            report.Parameters("Precision").Value = strPrecision

            ' The total quantity shown is the header's NetQuantity, not a sum of the bound rows.
            report.cellTotalQty.Text = nodeDocTOCopyHeader.Attributes("NetQuantity").Value
            ' The receiving store's address parts are joined with no separator between them.
            report.lblStrAddress.Text = Trim(StrtoAdd1 + StrtoAdd2 + StrtoAdd3)
            ' City and pincode print as "City - Pin" when both are present, and as whichever one
            ' is usable otherwise. A missing attribute, an empty value or a pincode of "0" counts
            ' as absent; for example, town "T" with pincode "0" prints just "T".
            If Not nodeToStore.Attributes("CityName") Is Nothing Then
                If nodeToStore.Attributes("CityName").Value <> "" Then
                    If Not nodeToStore.Attributes("Pincode") Is Nothing Then
                        If nodeToStore.Attributes("Pincode").Value <> "" AndAlso nodeToStore.Attributes("Pincode").Value <> "0" Then
                            report.lblCityNPinCode.Text = nodeToStore.Attributes("CityName").Value & " - " & nodeToStore.Attributes("Pincode").Value
                        Else
                            report.lblCityNPinCode.Text = nodeToStore.Attributes("CityName").Value
                        End If
                    Else
                        report.lblCityNPinCode.Text = nodeToStore.Attributes("CityName").Value
                    End If
                Else
                    If Not nodeToStore.Attributes("Pincode") Is Nothing Then
                        If nodeToStore.Attributes("Pincode").Value <> "" AndAlso nodeToStore.Attributes("Pincode").Value <> "0" Then
                            report.lblCityNPinCode.Text = nodeToStore.Attributes("Pincode").Value
                        Else
                            report.lblCityNPinCode.Text = ""
                        End If
                    Else
                        report.lblCityNPinCode.Text = ""
                    End If
                End If
            Else
                If Not nodeToStore.Attributes("Pincode") Is Nothing Then
                    If nodeToStore.Attributes("Pincode").Value <> "" AndAlso nodeToStore.Attributes("Pincode").Value <> "0" Then
                        report.lblCityNPinCode.Text = nodeToStore.Attributes("Pincode").Value
                    Else
                        report.lblCityNPinCode.Text = ""
                    End If
                Else
                    report.lblCityNPinCode.Text = ""
                End If
            End If

            ' The GST line under the receiving store appears only when the header's GSTTINNumber
            ' is not empty.
            If GSTTin <> "" Then
                report.lblGSTNumber.Text = Trim("GST Number : " & GSTTin)
            Else
                report.lblGSTNumber.Text = ""
            End If
            ' The amount in words uses the quantity-times-rate total from the loop above, after
            ' each quantity was made positive.
            strAmountInWords = Web.Help.Helper.AmountInWords(dblTotalValue)
            report.lblMRPValue.Text = strAmountInWords
            report.lblStatus.Text = "Goods received in good condition"
            report.lblSign.Text = "Signature & Seal"
            report.lblRemarks.Text = "Remarks : " & nodeDocTOCopyHeader.Attributes("Remarks").Value
            report.lblGreetings.Text = FooterMsg
            report.Visible = True
            Return (report)

        Catch ex As Exception
            ' Rethrows the failure to the caller. The Finally block below still runs first.
            Throw ex
        Finally
            ' Closes the connection on both success and failure. The report keeps the loaded
            ' DataSet, which does not need the connection once ReadXml has filled it.
            If dbConnection IsNot Nothing AndAlso dbConnection.State <> ConnectionState.Closed Then
                dbConnection.Close()
            End If
        End Try
    End Function


    Private Print_FilePath As String
    Public Property FilePath() As String Implements ITOPrint.FilePath
        Get
            Return Print_FilePath
        End Get
        Set(ByVal Value As String)
            Print_FilePath = Value
        End Set
    End Property

    Private Print_ImagePath As String
    Public Property ImagePath() As String Implements ITOPrint.ImagePath
        Get
            Return Print_ImagePath
        End Get
        Set(ByVal Value As String)
            Print_ImagePath = Value
        End Set
    End Property

    Private Print_Mode As String
    Public Property Mode() As String Implements ITOPrint.Mode
        Get
            Return Print_Mode
        End Get
        Set(ByVal Value As String)
            Print_Mode = Value
        End Set
    End Property

    ''' <summary>
    ''' The sending store drives both store-detail lookups' first call, plus the footer message, the
    ''' bill header message and the quantity precision.
    ''' </summary>
    Private Print_StoreCode As Integer
    Public Property StoreCode() As Integer Implements ITOPrint.StoreCode
        Get
            Return Print_StoreCode
        End Get
        Set(ByVal Value As Integer)
            Print_StoreCode = Value
        End Set
    End Property

    Private Print_TerminalNumber As Integer
    Public Property TerminalNumber() As Integer Implements ITOPrint.TerminalNumber
        Get
            Return Print_TerminalNumber
        End Get
        Set(ByVal Value As Integer)
            Print_TerminalNumber = Value
        End Set
    End Property

    ''' <summary>
    ''' Passed to both helper lookups as the ToDate criterion. The printed date comes from the
    ''' header XML instead.
    ''' </summary>
    Private Print_TransactionDate As DateTime
    Public Property TransactionDate() As Date Implements ITOPrint.TransactionDate
        Get
            Return Print_TransactionDate
        End Get
        Set(ByVal Value As Date)
            Print_TransactionDate = Value
        End Set
    End Property

    ''' <summary>
    ''' Used both as the ToNumber criterion and as the numeric part of the printed transfer number.
    ''' </summary>
    Private Print_TransactionNumber As Integer
    Public Property TransactionNumber() As Integer Implements ITOPrint.TransactionNumber
        Get
            Return Print_TransactionNumber
        End Get
        Set(ByVal Value As Integer)
            Print_TransactionNumber = Value
        End Set
    End Property

    ''' <summary>
    ''' Prefixes the transaction number on the slip and is passed as the ToSeries criterion.
    ''' </summary>
    Private Print_TransactionSeries As String
    Public Property TransactionSeries() As String Implements ITOPrint.TransactionSeries
        Get
            Return Print_TransactionSeries
        End Get
        Set(ByVal Value As String)
            Print_TransactionSeries = Value
        End Set
    End Property


    ''' <summary>
    ''' The receiving store, whose name, address, city and pincode appear on the slip.
    ''' </summary>
    Private Print_ToStoreCode As Integer
    Public Property ToStoreCode() As Integer Implements ITOPrint.ToStoreCode
        Get
            Return Print_ToStoreCode
        End Get
        Set(ByVal Value As Integer)
            Print_ToStoreCode = Value
        End Set
    End Property


    ''' <summary>
    ''' Printed in the header block under the store details, with "-Cancelled" appended for
    ''' cancelled transfers.
    ''' </summary>
    Private Print_Type As String
    Public Property Type() As String Implements ITOPrint.Type
        Get
            Return Print_Type
        End Get
        Set(ByVal Value As String)
            Print_Type = Value
        End Set
    End Property

#End Region
End Class
