' Stand-in for the DevExpress XtraReports report library (version 8.2): only the members that the
' report and the plug-in use. It holds the values it is given and prints a report as plain text
' with ExportToText; it does no layout, fonts or pages.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.Parameters

Namespace DevExpress.XtraPrinting
    Public Enum TextAlignment
        TopLeft
        MiddleLeft
        MiddleCenter
        MiddleRight
    End Enum

    Public Enum BorderSide
        None
        Right
    End Enum

    Public Structure PaddingInfo
        Public ReadOnly Left, Right, Top, Bottom As Integer
        Public ReadOnly Dpi As Single

        Public Sub New(ByVal left As Integer, ByVal right As Integer, ByVal top As Integer, ByVal bottom As Integer, ByVal dpi As Single)
            Me.Left = left
            Me.Right = right
            Me.Top = top
            Me.Bottom = bottom
            Me.Dpi = dpi
        End Sub
    End Structure
End Namespace

Namespace DevExpress.XtraReports.Parameters
    Public Class Parameter
        Public Property Name As String
        Public Property Value As Object
    End Class

    Public Class ParameterCollection
        Inherits List(Of Parameter)

        Default Public Overloads ReadOnly Property Item(ByVal name As String) As Parameter
            Get
                Return Find(Function(p) p.Name = name)
            End Get
        End Property
    End Class
End Namespace

Namespace DevExpress.XtraReports.UI
    Public Enum SummaryFunc
        RunningSum
    End Enum

    Public Enum GroupFooterUnion
        WithLastDetail
    End Enum

    Public Class XRSummary
        Public Property FormatString As String
        Public Property Func As SummaryFunc
    End Class

    Public Class StylePriority
        Public Property UseTextAlignment As Boolean
        Public Property UsePadding As Boolean
        Public Property UseFont As Boolean
        Public Property UseBorders As Boolean
        Public Property UseBorderColor As Boolean
        Public Property UseBorderWidth As Boolean
    End Class

    Public Class XRBinding
        Public Property PropertyName As String
        Public Property DataSource As Object
        Public Property DataMember As String
    End Class

    Public Class XRBindingCollection
        Inherits List(Of XRBinding)

        Public Overloads Sub Add(ByVal propertyName As String, ByVal dataSource As Object, ByVal dataMember As String)
            Add(New XRBinding With {.PropertyName = propertyName, .DataSource = dataSource, .DataMember = dataMember})
        End Sub
    End Class

    Public Class XRControl
        Public Property Name As String
        Public Property Text As String
        Public Property Location As Point
        Public Property Size As Size
        Public Property Font As Font
        Public Property Padding As PaddingInfo
        Public Property TextAlignment As TextAlignment
        Public Property Borders As BorderSide
        Public Property BorderColor As Color
        Public Property BorderWidth As Single
        Public ReadOnly Property StylePriority As New StylePriority
        Public ReadOnly Property DataBindings As New XRBindingCollection
        Public Event BeforePrint As PrintEventHandler

        ' This control and every control inside it.
        Friend Overridable Function Parts() As IEnumerable(Of XRControl)
            Return {Me}
        End Function

        ' Takes the row's values through the bindings (the column after the dot of
        ' "ProductDetail.Quantity"), where there is a row, then raises BeforePrint.
        Friend Sub Prepare(ByVal row As DataRow)
            ' In this stub a band printed without a row leaves its bindings unapplied, and that is
            ' every band except the detail band. XtraReports instead binds such bands to the data
            ' source's current record.
            If row IsNot Nothing Then
                For Each binding As XRBinding In DataBindings
                    Dim column As String = binding.DataMember.Substring(binding.DataMember.LastIndexOf(".") + 1)
                    CallByName(Me, binding.PropertyName, CallType.Let, Convert.ToString(row(column)))
                Next
            End If
            RaiseEvent BeforePrint(Me, New PrintEventArgs())
        End Sub

        Friend Overridable Function Print() As String
            Return Text
        End Function
    End Class

    Public Class XRLabel
        Inherits XRControl
        Public Property Multiline As Boolean
        ''' <summary>
        ''' A Summary set here is only stored. This stub never computes it and prints the label's
        ''' Text unchanged, unlike XtraReports, which fills the label with the summary over the
        ''' bound rows, such as a running sum.
        ''' </summary>
        Public Property Summary As XRSummary
    End Class

    Public Class XRTableCell
        Inherits XRLabel
    End Class

    Public Class XRTableRow
        Inherits XRControl
        Public ReadOnly Property Cells As New List(Of XRTableCell)

        Friend Overrides Function Parts() As IEnumerable(Of XRControl)
            Return MyBase.Parts().Concat(Cells)
        End Function

        ' A table row prints as one line of its cells' texts.
        Friend Overrides Function Print() As String
            Return String.Join(" | ", Cells.Select(Function(c) c.Text))
        End Function
    End Class

    Public Class XRTable
        Inherits XRControl
        Implements ISupportInitialize
        Public ReadOnly Property Rows As New List(Of XRTableRow)

        Friend Overrides Function Parts() As IEnumerable(Of XRControl)
            Return MyBase.Parts().Concat(Rows.SelectMany(Function(r) r.Parts()))
        End Function

        Friend Overrides Function Print() As String
            Return String.Join(vbCrLf, Rows.Select(Function(r) r.Print()))
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public MustInherit Class Band
        Inherits XRControl
        Public Property Height As Integer
        Public Property KeepTogether As Boolean
        Public ReadOnly Property Controls As New List(Of XRControl)

        ' Binds and raises BeforePrint on every control first, then writes the controls top to
        ' bottom, then left to right.
        Friend Sub Write(ByVal row As DataRow, ByVal writer As IO.TextWriter)
            For Each control As XRControl In Controls.SelectMany(Function(c) c.Parts())
                control.Prepare(row)
            Next
            For Each control As XRControl In Controls.OrderBy(Function(c) c.Location.Y).ThenBy(Function(c) c.Location.X)
                writer.WriteLine(control.Print())
            Next
        End Sub
    End Class

    Public Class ReportHeaderBand
        Inherits Band
    End Class

    Public Class PageHeaderBand
        Inherits Band
    End Class

    Public Class GroupHeaderBand
        Inherits Band
        Public Property RepeatEveryPage As Boolean
    End Class

    Public Class DetailBand
        Inherits Band
    End Class

    Public Class GroupFooterBand
        Inherits Band
        Public Property GroupUnion As GroupFooterUnion
    End Class

    Public Class ReportFooterBand
        Inherits Band
    End Class

    Public Class PageFooterBand
        Inherits Band
    End Class

    Public Class XtraReport
        Inherits Component
        Implements ISupportInitialize
        Public ReadOnly Property Bands As New List(Of Band)
        Public ReadOnly Property Parameters As New ParameterCollection
        Public Property DataSource As Object
        Public Property DataMember As String
        Public Property Font As Font
        Public Property Margins As Margins
        Public Property PageHeight As Integer
        Public Property PageWidth As Integer
        Public Property PaperKind As PaperKind
        Public Property Version As String
        Public Property Visible As Boolean
        Public Event BeforePrint As PrintEventHandler

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ' Raises BeforePrint, then writes the bands in print order; the detail band once for each
        ' row of the data source's table named by DataMember.
        Public Sub ExportToText(ByVal stream As IO.Stream)
            RaiseEvent BeforePrint(Me, New PrintEventArgs())
            Dim writer As New IO.StreamWriter(stream)
            ' This stub only accepts a DataSet whose table DataMember names. XtraReports also
            ' accepts other data sources, such as lists.
            Dim rows As DataRowCollection = CType(DataSource, DataSet).Tables(DataMember).Rows
            For Each kind As Type In {GetType(ReportHeaderBand), GetType(PageHeaderBand), GetType(GroupHeaderBand), GetType(DetailBand), GetType(GroupFooterBand), GetType(ReportFooterBand), GetType(PageFooterBand)}
                For Each band As Band In Bands.Where(Function(b) b.GetType() Is kind)
                    If kind Is GetType(DetailBand) Then
                        For Each row As DataRow In rows
                            band.Write(row, writer)
                        Next
                    Else
                        band.Write(Nothing, writer)
                    End If
                Next
            Next
            writer.Flush()
        End Sub
    End Class
End Namespace
