Imports DevExpress.XtraReports.UI
Public Class RTOPrintOblaLin
    Inherits DevExpress.XtraReports.UI.XtraReport
    ''' <summary>
    ''' Running sum of the printed row amounts; reset in the report's BeforePrint and shown by the
    ''' total cell.
    ''' </summary>
    Dim Amount As Double = 0
    Dim TQty As Integer = 0

    Private Sub RTOPrintOblaLin_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles MyBase.BeforePrint
        ' The running total starts again each time the document is created.
        Amount = 0
    End Sub

    Private Sub cellTotalAmount_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles cellTotalAmount.BeforePrint
        Try
            ' Shows the sum of the rows printed before this cell, formatted with the Precision
            ' parameter; any error leaves the text unchanged.
            cellTotalAmount.Text = Format(Amount, CStr(Parameters("Precision").Value))
        Catch ex As Exception

        End Try

    End Sub

    Private Sub cellAmount_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles cellAmount.BeforePrint
        Try
            ' Val turns non-numeric text into 0; for example, a quantity of 3 and a rate of 2.5
            ' give 7.5.
            cellAmount.Text = Format(Val(cellQty.Text) * Val(cellRate.Text), CStr(Parameters("Precision").Value))
            ' The sum adds the formatted text, so rounding to Precision carries into the total.
            Amount = Amount + CDbl(cellAmount.Text)
        Catch ex As Exception
        End Try
    End Sub

End Class
