' Stand-in for DevExpress XtraReports and XtraPrinting (a report renderer, not available here).
' It stays plain but runs the report's own code: CreateDocument raises BeforePrint, fills each
' bound label and cell from the DataMember's rows, computes each summary (calculated fields
' through DataColumn expressions) and raises SummaryCalculated; ShowPreview shows that text and
' the pictures in a window.
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.Globalization
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting

Namespace DevExpress.XtraPrinting
    <Flags>
    Public Enum BorderSide
        Left = 1
        Top = 2
        Right = 4
        Bottom = 8
    End Enum

    Public Enum TextAlignment
        TopLeft
        TopCenter
        TopRight
        MiddleCenter
        MiddleRight
        BottomCenter
        BottomRight
    End Enum

    Public Enum PageInfo
        NumberOfTotal
        DateTime
    End Enum

    Public Enum ImageSizeMode
        ZoomImage
    End Enum

    Public Class PaddingInfo
        ''' <summary>
        ''' The dpi argument is dropped here, while the real PaddingInfo keeps it.
        ''' </summary>
        Public Sub New(left As Integer, right As Integer, top As Integer, bottom As Integer, dpi As Single)
            Me.Left = left
            Me.Right = right
            Me.Top = top
            Me.Bottom = bottom
        End Sub

        Public Property Left As Integer
        Public Property Right As Integer
        Public Property Top As Integer
        Public Property Bottom As Integer
    End Class
End Namespace

Namespace DevExpress.XtraPrinting.Localization
    Public Enum PreviewStringId
        PreviewForm_Caption
    End Enum

    Public Class PreviewLocalizer
        Public Shared Property Active As PreviewLocalizer = New PreviewLocalizer

        Public Overridable ReadOnly Property Language As String
            Get
                Return "English"
            End Get
        End Property

        ''' <summary>
        ''' Every id gives the same fixed text here, whereas the real localizer returns a string for
        ''' each id.
        ''' </summary>
        Public Overridable Function GetLocalizedString(id As PreviewStringId) As String
            Return "Preview"
        End Function
    End Class
End Namespace

Namespace DevExpress.XtraReports
    Public Enum ScriptLanguage
        VisualBasic
    End Enum
End Namespace

Namespace DevExpress.XtraReports.Localization
    Public Enum ReportStringId
        Msg_NoDataSource
    End Enum

    Public Class ReportLocalizer
        Public Shared Property Active As ReportLocalizer = New ReportLocalizer

        Public Overridable ReadOnly Property Language As String
            Get
                Return "English"
            End Get
        End Property

        ''' <summary>
        ''' Every id gives the same fixed text here, unlike the real localizer.
        ''' </summary>
        Public Overridable Function GetLocalizedString(id As ReportStringId) As String
            Return "No data source"
        End Function
    End Class
End Namespace

Namespace DevExpress.XtraReports.UI
    Public Enum SummaryFunc
        Avg
        Count
        Max
        Min
        Sum
    End Enum

    Public Enum SummaryRunning
        None
        Report
    End Enum

    Public Enum FieldType
        [Int32]
    End Enum

    Public Enum PrintOnPages
        NotWithReportFooter
    End Enum

    Public Class TextFormatEventArgs
        Inherits EventArgs

        Public Sub New(text As String, value As Object)
            Me.Text = text
            Me.Value = value
        End Sub

        Public Property Text As String
        Public ReadOnly Property Value As Object
    End Class

    Public Delegate Sub TextFormatEventHandler(sender As Object, e As TextFormatEventArgs)

    Public Class XRBinding
        ''' <summary>
        ''' dataSource is ignored here, unlike the real XRBinding, which keeps it. Each binding
        ''' reads the report's DataMember table, matched by the column name after the last dot.
        ''' </summary>
        Public Sub New(propertyName As String, dataSource As Object, dataMember As String, formatString As String)
            Me.PropertyName = propertyName
            Me.DataMember = dataMember
            Me.FormatString = formatString
        End Sub

        Public ReadOnly Property PropertyName As String
        Public ReadOnly Property DataMember As String
        Public Property FormatString As String

        ''' <summary>The column name, without the table name before it.</summary>
        Friend ReadOnly Property FieldName As String
            Get
                Return DataMember.Substring(DataMember.LastIndexOf("."c) + 1)
            End Get
        End Property
    End Class

    Public Class XRSummary
        Public Property Func As SummaryFunc = SummaryFunc.Sum
        Public Property Running As SummaryRunning
        Public Property FormatString As String = ""
    End Class

    Public Class StylePriority
        Public Property UseFont As Boolean = True
        Public Property UseTextAlignment As Boolean = True
        Public Property UseBorders As Boolean = True
        Public Property UseBorderWidth As Boolean = True
    End Class

    Public Class XRControl
        Inherits InitializedComponent

        Public Event BeforePrint As PrintEventHandler
        Public Event SummaryCalculated As TextFormatEventHandler
        Public Property Name As String
        Public Property Text As String = ""
        Public Property Font As Font
        Public Property Location As Point
        Public Property Size As Size
        Public Property Padding As PaddingInfo
        Public Property TextAlignment As TextAlignment
        Public Property Borders As BorderSide
        Public Property BorderWidth As Integer
        Public Property Weight As Double = 1
        Public Property Summary As XRSummary
        Public ReadOnly Property StylePriority As New StylePriority
        Public ReadOnly Property DataBindings As New ItemList(Of XRBinding)
        Public ReadOnly Property Controls As New ItemList(Of XRControl)

        ''' <summary>
        ''' Raised here only for the report itself, from CreateDocument, while the real report
        ''' raises BeforePrint on each band and control as it prints it.
        ''' </summary>
        Friend Sub OnBeforePrint()
            RaiseEvent BeforePrint(Me, New PrintEventArgs())
        End Sub

        Friend Sub OnSummaryCalculated(e As TextFormatEventArgs)
            RaiseEvent SummaryCalculated(Me, e)
        End Sub
    End Class

    Public Class XRLabel
        Inherits XRControl
    End Class

    Public Class XRTableCell
        Inherits XRLabel
    End Class

    Public Class XRTableRow
        Inherits XRControl

        Public ReadOnly Property Cells As ItemList(Of XRControl)
            Get
                Return Controls
            End Get
        End Property
    End Class

    Public Class XRTable
        Inherits XRControl

        Public ReadOnly Property Rows As ItemList(Of XRControl)
            Get
                Return Controls
            End Get
        End Property
    End Class

    Public Class XRPageInfo
        Inherits XRControl

        Public Property Format As String = "{0}"
        Public Property PageInfo As PageInfo = PageInfo.NumberOfTotal
    End Class

    Public Class XRPictureBox
        Inherits XRControl

        Public Property Image As Image
        Public Property Sizing As ImageSizeMode
    End Class

    Public Class Band
        Inherits XRControl

        Public Property Height As Integer
        Public Property PrintOn As PrintOnPages
    End Class

    Public Class DetailBand
        Inherits Band
    End Class

    Public Class PageHeaderBand
        Inherits Band
    End Class

    Public Class PageFooterBand
        Inherits Band
    End Class

    Public Class ReportHeaderBand
        Inherits Band
    End Class

    Public Class ReportFooterBand
        Inherits Band
    End Class

    Public Class DetailReportBand
        Inherits Band
    End Class

    Public Class CalculatedField
        Inherits Component

        Public Property Name As String
        Public Property DataMember As String
        Public Property DataSource As Object
        Public Property Expression As String = ""
        Public Property FieldType As FieldType

        ''' <summary>The expression in the DataColumn expression language.</summary>
        Friend ReadOnly Property ColumnExpression As String
            Get
                ' Only == and != are rewritten, and any other syntax reaches the DataColumn
                ' expression as written.
                Return Expression.Replace("==", "=").Replace("!=", "<>")
            End Get
        End Property
    End Class

    Public Class FormattingRule
        Inherits Component

        Public Property Name As String
        Public Property DataSource As Object
    End Class

    Public Class XtraReport
        Inherits Band
        Private _rows As DataTable

        Public ReadOnly Property Bands As New ItemList(Of Band)
        Public ReadOnly Property CalculatedFields As New ItemList(Of CalculatedField)
        Public ReadOnly Property FormattingRuleSheet As New ItemList(Of FormattingRule)
        Public Property DataSource As Object
        Public Property DataMember As String
        Public Property Margins As Margins
        Public Property ScriptLanguage As ScriptLanguage
        Public Property Version As String

        ''' <summary>
        ''' The DataMember's rows, with a column for each calculated field, or Nothing before
        ''' CreateDocument.
        ''' </summary>
        Public ReadOnly Property Rows As DataTable
            Get
                Return _rows
            End Get
        End Property

        Public Sub CreateDocument()
            OnBeforePrint()
            Dim source = TryCast(DataSource, DataSet)
            ' Only a DataSet is read here, and any other data source gives an empty table, unlike
            ' the real report, which also binds lists and other sources.
            _rows = If(source Is Nothing, New DataTable, source.Tables(DataMember).Copy())
            For Each field In CalculatedFields
                _rows.Columns.Add(field.Name, If(field.FieldType = FieldType.Int32, GetType(Integer), GetType(Object)), field.ColumnExpression)
            Next
            For Each band In Bands
                For Each control In AllControls(band)
                    Fill(control, If(_rows.Rows.Count > 0, _rows.Rows(0), Nothing))
                Next
            Next
        End Sub

        Friend Shared Function AllControls(parent As XRControl) As IEnumerable(Of XRControl)
            Return parent.Controls.SelectMany(Function(c) {c}.Concat(AllControls(c)))
        End Function

        ''' <summary>A bound control gets its summary over all rows, or else the row's value.</summary>
        Friend Sub Fill(control As XRControl, row As DataRow)
            Dim binding = control.DataBindings.FirstOrDefault(Function(b) b.PropertyName = "Text")
            If binding Is Nothing OrElse Not _rows.Columns.Contains(binding.FieldName) Then Return
            If control.Summary IsNot Nothing AndAlso control.Summary.Running <> SummaryRunning.None Then
                Dim value = Summarize(control.Summary.Func, binding.FieldName)
                Dim format = If(String.IsNullOrEmpty(control.Summary.FormatString), "{0}", control.Summary.FormatString)
                Dim e As New TextFormatEventArgs(String.Format(CultureInfo.CurrentCulture, format, value), value)
                control.OnSummaryCalculated(e)
                control.Text = e.Text
            ElseIf row IsNot Nothing Then
                Dim format = If(String.IsNullOrEmpty(binding.FormatString), "{0}", binding.FormatString)
                control.Text = String.Format(CultureInfo.CurrentCulture, format, row(binding.FieldName))
            End If
        End Sub

        Private Function Summarize(func As SummaryFunc, field As String) As Object
            Dim values = _rows.Rows.Cast(Of DataRow)().Select(Function(r) r(field)).Where(Function(v) Not IsDBNull(v)).ToList()
            If func = SummaryFunc.Count Then Return values.Count
            If values.Count = 0 Then Return Nothing
            Select Case func
                Case SummaryFunc.Min : Return values.Min()
                Case SummaryFunc.Max : Return values.Max()
                Case SummaryFunc.Avg : Return values.Average(Function(v) Convert.ToDouble(v))
            End Select
            Return values.Sum(Function(v) Convert.ToDouble(v))
        End Function

        ''' <summary>
        ''' Opens a plain form holding one bitmap rather than the real paged print preview.
        ''' </summary>
        Public Sub ShowPreview()
            If _rows Is Nothing Then CreateDocument()
            Dim page = ReportPicture.Draw(Me)
            Dim preview As New Form With {.Text = XtraPrinting.Localization.PreviewLocalizer.Active.GetLocalizedString(XtraPrinting.Localization.PreviewStringId.PreviewForm_Caption),
                                          .Size = New Size(Math.Min(page.Width + 40, 1000), 800), .StartPosition = FormStartPosition.CenterScreen}
            Dim scroller As New Panel With {.Dock = DockStyle.Fill, .AutoScroll = True, .BackColor = Color.Gray}
            scroller.Controls.Add(New PictureBox With {.Image = page, .Size = page.Size, .Location = New Point(10, 10)})
            preview.Controls.Add(scroller)
            preview.Show()
        End Sub
    End Class

    ''' <summary>Draws the bands of a created report, one under another, on a white page.</summary>
    Friend NotInheritable Class ReportPicture
        Public Shared Function Draw(report As XtraReport) As Bitmap
            Dim order As Type() = {GetType(ReportHeaderBand), GetType(PageHeaderBand), GetType(DetailBand), GetType(ReportFooterBand), GetType(PageFooterBand)}
            Dim bands = report.Bands.OrderBy(Function(b) Array.IndexOf(order, b.GetType())).ToList()
            Dim detailRows = Math.Max(1, report.Rows.Rows.Count)
            Dim height = bands.Sum(Function(b) If(TypeOf b Is DetailBand, b.Height * detailRows, b.Height)) + 40
            ' Everything goes on one page 850 pixels wide with a 20-pixel inset, whatever Margins
            ' holds, whereas the real report splits its content into pages sized from its page
            ' settings.
            Dim page As New Bitmap(850, Math.Max(height, 100))
            Using g = Graphics.FromImage(page)
                g.Clear(Color.White)
                Dim top = 20
                For Each band In bands
                    Dim times = If(TypeOf band Is DetailBand, report.Rows.Rows.Count, 1)
                    For i = 0 To times - 1
                        If TypeOf band Is DetailBand Then
                            For Each control In XtraReport.AllControls(band)
                                report.Fill(control, report.Rows.Rows(i))
                            Next
                        End If
                        For Each control In band.Controls
                            DrawControl(g, control, New Rectangle(control.Location.X + 20, control.Location.Y + top, control.Size.Width, control.Size.Height), band.Font)
                        Next
                        top += band.Height
                    Next
                Next
            End Using
            Return page
        End Function

        Private Shared Sub DrawControl(g As Graphics, control As XRControl, box As Rectangle, parentFont As Font)
            Dim font = If(control.Font, If(parentFont, SystemFonts.DefaultFont))
            If TypeOf control Is XRTable OrElse TypeOf control Is XRTableRow Then
                ' Rows share the table's height and cells the row's width by their weights.
                Dim isTable = TypeOf control Is XRTable
                Dim total = control.Controls.Sum(Function(c) c.Weight)
                Dim offset = 0.0
                For Each part In control.Controls
                    Dim share = part.Weight / total
                    Dim partBox = If(isTable,
                        New Rectangle(box.X, box.Y + CInt(offset * box.Height), box.Width, CInt(share * box.Height)),
                        New Rectangle(box.X + CInt(offset * box.Width), box.Y, CInt(share * box.Width), box.Height))
                    DrawControl(g, part, partBox, font)
                    offset += share
                Next
                Return
            End If
            Dim text = control.Text
            Dim pageInfo = TryCast(control, XRPageInfo)
            If pageInfo IsNot Nothing Then
                ' Page numbers are always 1 of 1 here, since everything goes on one page.
                text = If(pageInfo.PageInfo = XtraPrinting.PageInfo.DateTime, String.Format(pageInfo.Format, DateTime.Now), String.Format(pageInfo.Format, 1, 1))
            End If
            Dim picture = TryCast(control, XRPictureBox)
            If picture IsNot Nothing AndAlso picture.Image IsNot Nothing Then
                Dim scale = Math.Min(box.Width / picture.Image.Width, box.Height / picture.Image.Height)
                g.DrawImage(picture.Image, box.X, box.Y, CInt(picture.Image.Width * scale), CInt(picture.Image.Height * scale))
            End If
            ' Only table cells get a frame, a thin black one. Borders, BorderWidth and Padding are
            ' never read, unlike the real report, which draws each chosen side.
            If TypeOf control Is XRTableCell Then g.DrawRectangle(Pens.Black, box)
            ' Only the horizontal part of TextAlignment is used, so text always starts at the top
            ' of its box.
            Dim flags = TextFormatFlags.WordBreak
            Select Case control.TextAlignment
                Case TextAlignment.TopCenter, TextAlignment.MiddleCenter, TextAlignment.BottomCenter : flags = flags Or TextFormatFlags.HorizontalCenter
                Case TextAlignment.TopRight, TextAlignment.MiddleRight, TextAlignment.BottomRight : flags = flags Or TextFormatFlags.Right
            End Select
            TextRenderer.DrawText(g, text, font, box, Color.Black, flags)
        End Sub
    End Class
End Namespace
