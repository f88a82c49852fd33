' Stand-in for DevExpress (not the real library): reports and printing as a plain renderer.
' A report layout (.repx) is a small XML of this stand-in: a query, lines of labels, the detail columns.
' Reports and grid links both produce a ReportDocument, which is drawn as simple pages that
' PrintControl shows and PrintingSystem sends to a printer.

Imports System.Data.Common
Imports System.Data.Odbc
Imports System.Drawing.Printing
Imports System.IO
Imports System.Linq
Imports System.Xml

Namespace DevExpress.XtraPrinting

    Public Class DocumentLine
        Public Property Text As String = ""
        Public Property Bold As Boolean
        Public Property Alignment As StringAlignment = StringAlignment.Near
    End Class

    Public Class DocumentColumn
        Public Property Caption As String = ""
        ''' <summary>Relative width; 0 fits the column to its texts.</summary>
        Public Property Width As Single
        Public Property RightAlign As Boolean
    End Class

    ''' <summary>A table row; a row of a single cell spans the whole table (a group caption).</summary>
    Public Class DocumentRow
        Public Property Cells As String()
        Public Property Bold As Boolean
    End Class

    ''' <summary>What a report or a grid link computed: page header slots, lines, a table, footer lines.</summary>
    Public Class ReportDocument
        Public ReadOnly Property PageHeader As New List(Of String)
        Public Property PageHeaderFont As Font
        Public ReadOnly Property Lines As New List(Of DocumentLine)
        Public ReadOnly Property Columns As New List(Of DocumentColumn)
        Public ReadOnly Property Rows As New List(Of DocumentRow)
        Public ReadOnly Property FooterLines As New List(Of DocumentLine)
        Public Property Landscape As Boolean
        Public Property PaperKind As PaperKind = PaperKind.A4
        Public Property Margins As New Margins(50, 50, 50, 50)
        Private _widths As Single()

        Public Sub AddColumn(caption As String, Optional rightAlign As Boolean = False, Optional width As Single = 0)
            Columns.Add(New DocumentColumn With {.Caption = caption, .RightAlign = rightAlign, .Width = width})
        End Sub

        Public Sub AddRow(cells As String(), Optional bold As Boolean = False)
            Rows.Add(New DocumentRow With {.Cells = cells, .Bold = bold})
        End Sub

        ''' <summary>The page in hundredths of an inch.</summary>
        Public Function PageSize() As Size
            Dim s As Size = If(PaperKind = PaperKind.Letter, New Size(850, 1100), New Size(827, 1169))
            Return If(Landscape, New Size(s.Height, s.Width), s)
        End Function

        ''' <summary>Draws page pageNo (1-based) from row first; returns the row the next page starts at, or -1 at the end.</summary>
        Public Function DrawPage(g As Graphics, pageNo As Integer, first As Integer) As Integer
            Dim page As Size = PageSize()
            Dim left As Single = Margins.Left, width As Single = page.Width - Margins.Left - Margins.Right
            Dim bottom As Single = page.Height - Margins.Bottom, y As Single = Margins.Top
            Using font As New Font("Tahoma", 9), bold As New Font("Tahoma", 9, FontStyle.Bold)
                Dim lh As Single = font.GetHeight(g) + 6
                If PageHeader.Count > 0 Then
                    Dim hf As Font = If(PageHeaderFont, font)
                    Dim hh As Single = hf.GetHeight(g), hy As Single = Margins.Top - hh - 10
                    If hy < 10 Then hy = y : y += hh + 10
                    For i As Integer = 0 To Math.Min(PageHeader.Count, 3) - 1
                        DrawText(g, PageHeader(i), hf, New RectangleF(left, hy, width, hh), CType(i, StringAlignment))
                    Next
                End If
                If pageNo = 1 Then
                    For Each l As DocumentLine In Lines
                        DrawText(g, l.Text, If(l.Bold, bold, font), New RectangleF(left, y, width, lh), l.Alignment)
                        y += lh
                    Next
                    If Lines.Count > 0 Then y += lh / 2
                End If
                Dim i2 As Integer = first
                If Columns.Count > 0 AndAlso (first < Rows.Count OrElse pageNo = 1) Then
                    If _widths Is Nothing Then _widths = ColumnWidths(g, font, bold, width)
                    DrawRow(g, Columns.Select(Function(c) c.Caption).ToArray(), bold, left, y, lh, True)
                    y += lh
                    While i2 < Rows.Count AndAlso y + lh <= bottom
                        DrawRow(g, Rows(i2).Cells, If(Rows(i2).Bold, bold, font), left, y, lh, False)
                        y += lh : i2 += 1
                    End While
                    If i2 < Rows.Count Then Return i2
                End If
                If FooterLines.Count > 0 Then
                    y += lh
                    If y + FooterLines.Count * lh > bottom AndAlso i2 > first Then Return i2
                    For Each l As DocumentLine In FooterLines
                        DrawText(g, l.Text, If(l.Bold, bold, font), New RectangleF(left, y, width, lh), l.Alignment)
                        y += lh
                    Next
                End If
            End Using
            Return -1
        End Function

        Private Sub DrawRow(g As Graphics, cells As String(), font As Font, x As Single, y As Single, lh As Single, caption As Boolean)
            If cells.Length = 1 AndAlso Columns.Count > 1 Then
                Dim r As New RectangleF(x, y, _widths.Sum(), lh)
                g.DrawRectangle(Pens.Gray, r.X, r.Y, r.Width, r.Height)
                DrawText(g, cells(0), font, RectangleF.Inflate(r, -3, 0), StringAlignment.Near)
                Return
            End If
            For j As Integer = 0 To Columns.Count - 1
                Dim r As New RectangleF(x, y, _widths(j), lh)
                If caption Then g.FillRectangle(Brushes.Gainsboro, r)
                g.DrawRectangle(Pens.Gray, r.X, r.Y, r.Width, r.Height)
                Dim align As StringAlignment = If(caption, StringAlignment.Center, If(Columns(j).RightAlign, StringAlignment.Far, StringAlignment.Near))
                DrawText(g, If(j < cells.Length, cells(j), ""), font, RectangleF.Inflate(r, -3, 0), align)
                x += _widths(j)
            Next
        End Sub

        Private Shared Sub DrawText(g As Graphics, text As String, font As Font, r As RectangleF, align As StringAlignment)
            Using f As New StringFormat(StringFormatFlags.NoWrap) With {.Alignment = align, .LineAlignment = StringAlignment.Center, .Trimming = StringTrimming.EllipsisCharacter}
                g.DrawString(If(text, ""), font, Brushes.Black, r, f)
            End Using
        End Sub

        Private Function ColumnWidths(g As Graphics, font As Font, bold As Font, total As Single) As Single()
            Dim w(Columns.Count - 1) As Single
            For j As Integer = 0 To Columns.Count - 1
                w(j) = Columns(j).Width
                If w(j) > 0 Then Continue For
                w(j) = g.MeasureString(Columns(j).Caption, bold).Width
                For Each r As DocumentRow In Rows
                    If r.Cells.Length > 1 AndAlso j < r.Cells.Length Then w(j) = Math.Max(w(j), g.MeasureString(r.Cells(j), If(r.Bold, bold, font)).Width)
                Next
                w(j) += 8
            Next
            Dim scale As Single = total / Math.Max(w.Sum(), 1)
            Return w.Select(Function(x) x * scale).ToArray()
        End Function
    End Class

    ''' <summary>The hook for grid printing: a component that can put its visible columns and rows into a document.</summary>
    Public Interface IPrintableTable
        Sub FillDocument(doc As ReportDocument)
    End Interface

    Public Class PrintingSystem
        Public Property ShowMarginsWarning As Boolean = True
        Public ReadOnly Property Links As New List(Of Object)
        Friend Property PrinterName As String = ""
        Public Event DocumentChanged As EventHandler
        Private _document As ReportDocument

        Public Property Document As ReportDocument
            Get
                Return _document
            End Get
            Set(value As ReportDocument)
                _document = value
                RaiseEvent DocumentChanged(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>Sends the document to the printer; an invalid or missing printer throws.</summary>
        Public Sub Print()
            If _document Is Nothing Then Throw New InvalidOperationException("There is no document to print.")
            Dim doc As ReportDocument = _document, pageNo As Integer = 0, nextRow As Integer = 0
            Using pd As New PrintDocument()
                If PrinterName <> "" Then pd.PrinterSettings.PrinterName = PrinterName
                If Not pd.PrinterSettings.IsValid Then Throw New InvalidPrinterException(pd.PrinterSettings)
                pd.DefaultPageSettings.Landscape = doc.Landscape
                AddHandler pd.PrintPage, Sub(s As Object, e As PrintPageEventArgs)
                                             pageNo += 1
                                             nextRow = doc.DrawPage(e.Graphics, pageNo, nextRow)
                                             e.HasMorePages = nextRow >= 0
                                         End Sub
                pd.Print()
            End Using
        End Sub
    End Class

    Public Class PageHeaderArea
        Public ReadOnly Property Content As New List(Of String)
        Public Property Font As Font
    End Class

    Public Class PageHeaderFooter
        Public ReadOnly Property Header As New PageHeaderArea
    End Class
End Namespace

Namespace DevExpress.XtraPrinting.Control

    ''' <summary>Shows the pages of the document of its PrintingSystem.</summary>
    Public Class PrintControl
        Inherits UserControl

        Private ReadOnly _pages As New Panel With {.Dock = DockStyle.Fill, .AutoScroll = True, .BackColor = Color.DimGray}
        Private _ps As PrintingSystem

        Public Sub New()
            Controls.Add(_pages)
        End Sub

        Public Property PrintingSystem As PrintingSystem
            Get
                Return _ps
            End Get
            Set(value As PrintingSystem)
                If _ps IsNot Nothing Then RemoveHandler _ps.DocumentChanged, AddressOf ShowDocument
                _ps = value
                If _ps IsNot Nothing Then AddHandler _ps.DocumentChanged, AddressOf ShowDocument
                ShowDocument(Me, EventArgs.Empty)
            End Set
        End Property

        Private Sub ShowDocument(sender As Object, e As EventArgs)
            For Each p As PictureBox In _pages.Controls.OfType(Of PictureBox)().ToList()
                p.Image.Dispose()
                p.Dispose()
            Next
            Dim doc As ReportDocument = If(_ps Is Nothing, Nothing, _ps.Document)
            If doc Is Nothing Then Return
            Dim size As Size = doc.PageSize(), nextRow As Integer = 0, pageNo As Integer = 0, y As Integer = 10
            Do
                pageNo += 1
                Dim bmp As New Bitmap(size.Width, size.Height)
                bmp.SetResolution(100, 100)
                Using g As Graphics = Graphics.FromImage(bmp)
                    g.Clear(Color.White)
                    nextRow = doc.DrawPage(g, pageNo, nextRow)
                End Using
                _pages.Controls.Add(New PictureBox With {.Image = bmp, .Size = size, .Location = New Point(10 + _pages.AutoScrollPosition.X, y + _pages.AutoScrollPosition.Y)})
                y += size.Height + 10
            Loop While nextRow >= 0 AndAlso pageNo < 500
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraPrintingLinks

    ''' <summary>Prints a component (a grid) with a three-slot page header.</summary>
    Public Class PrintableComponentLink
        Private ReadOnly _ps As DevExpress.XtraPrinting.PrintingSystem

        Public Sub New(ps As DevExpress.XtraPrinting.PrintingSystem)
            _ps = ps
        End Sub

        Public ReadOnly Property PageHeaderFooter As Object = New DevExpress.XtraPrinting.PageHeaderFooter
        Public Property Component As Object
        Public ReadOnly Property Margins As New Margins(100, 100, 100, 100)
        Public Property Landscape As Boolean
        Public Property PaperKind As PaperKind = PaperKind.Letter

        ''' <summary>Reads the component through IPrintableTable, else from a DataGridView it holds.</summary>
        Public Sub CreateDocument()
            Dim doc As New DevExpress.XtraPrinting.ReportDocument With {.Landscape = Landscape, .PaperKind = PaperKind, .Margins = Margins}
            Dim hf As DevExpress.XtraPrinting.PageHeaderFooter = PageHeaderFooter
            doc.PageHeader.AddRange(hf.Header.Content)
            doc.PageHeaderFont = hf.Header.Font
            Dim source As DevExpress.XtraPrinting.IPrintableTable = TryCast(Component, DevExpress.XtraPrinting.IPrintableTable)
            If source IsNot Nothing Then
                source.FillDocument(doc)
            Else
                ReadGrid(FindGrid(TryCast(Component, Control)), doc)
            End If
            _ps.Document = doc
        End Sub

        Public Sub ShowRibbonPreviewDialog(lookAndFeel As Object)
            Using f As New Form With {.Text = "Print Preview", .Size = New Size(1000, 750), .StartPosition = FormStartPosition.CenterScreen}
                f.Controls.Add(New DevExpress.XtraPrinting.Control.PrintControl With {.Dock = DockStyle.Fill, .PrintingSystem = _ps})
                f.ShowDialog()
            End Using
        End Sub

        Private Shared Function FindGrid(c As Control) As DataGridView
            If c Is Nothing OrElse TypeOf c Is DataGridView Then Return c
            For Each child As Control In c.Controls
                Dim found As DataGridView = FindGrid(child)
                If found IsNot Nothing Then Return found
            Next
            Return Nothing
        End Function

        Private Shared Sub ReadGrid(grid As DataGridView, doc As DevExpress.XtraPrinting.ReportDocument)
            If grid Is Nothing Then Return
            Dim cols As List(Of DataGridViewColumn) = grid.Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).ToList()
            For Each c As DataGridViewColumn In cols
                doc.AddColumn(c.HeaderText, c.DefaultCellStyle.Alignment.ToString().EndsWith("Right") OrElse (c.ValueType IsNot Nothing AndAlso IsNumber(c.ValueType)))
            Next
            For Each r As DataGridViewRow In grid.Rows
                If r.IsNewRow OrElse Not r.Visible Then Continue For
                doc.AddRow(cols.Select(Function(c) Convert.ToString(r.Cells(c.Index).FormattedValue)).ToArray())
            Next
        End Sub

        Friend Shared Function IsNumber(t As Type) As Boolean
            Dim code As TypeCode = Type.GetTypeCode(t)
            Return code >= TypeCode.SByte AndAlso code <= TypeCode.Decimal
        End Function
    End Class
End Namespace

Namespace DevExpress.XtraReports.UI

    Public Enum BandKind
        Detail
    End Enum

    Public Class Band
        Public Property Visible As Boolean = True
    End Class

    ''' <summary>A named label of the layout.</summary>
    Public Class XRLabel
        Public Property Name As String
        Public Property Text As String
    End Class

    ''' <summary>
    ''' Layout: &lt;report landscape&gt; with &lt;query&gt;, &lt;header&gt;/&lt;footer&gt; of &lt;line bold align&gt; holding
    ''' &lt;label&gt;s (named: settable through FindControl; unnamed: fixed text; a named label outside any
    ''' line is kept but not drawn), and &lt;detail group groupcaption&gt; of
    ''' &lt;column field caption width format total="sum" expr running="true"&gt;.
    ''' </summary>
    Public Class XtraReport
        Public Property DataAdapter As Object
        Public Property FilterString As String = ""
        Public ReadOnly Property PrintingSystem As New DevExpress.XtraPrinting.PrintingSystem
        Private ReadOnly _detail As New Band
        Private ReadOnly _labels As New List(Of XRLabel)
        Private _layout As XmlElement

        Public Property PrinterName As String
            Get
                Return PrintingSystem.PrinterName
            End Get
            Set(value As String)
                PrintingSystem.PrinterName = If(value, "")
            End Set
        End Property

        Public ReadOnly Property Bands(kind As BandKind) As Band
            Get
                Return _detail
            End Get
        End Property

        Public Sub LoadLayout(path As String)
            If Not File.Exists(path) Then path = path.Replace("\"c, IO.Path.DirectorySeparatorChar)
            Dim xml As New XmlDocument()
            xml.Load(path)
            _layout = xml.DocumentElement
            _labels.Clear()
            For Each e As XmlElement In _layout.SelectNodes("//label[@name]")
                _labels.Add(New XRLabel With {.Name = e.GetAttribute("name"), .Text = e.InnerText})
            Next
            DataAdapter = New OdbcDataAdapter(New OdbcCommand(_layout("query").InnerText.Trim(), New OdbcConnection()))
        End Sub

        Public Function FindControl(name As String, deep As Boolean) As XRLabel
            Return _labels.FirstOrDefault(Function(l) String.Equals(l.Name, name, StringComparison.OrdinalIgnoreCase))
        End Function

        ''' <summary>Fills the rows through the adapter, filters them and lays out the document.</summary>
        Public Sub CreateDocument()
            If _layout Is Nothing Then Throw New InvalidOperationException("No report layout is loaded.")
            Dim table As New DataTable()
            DirectCast(DataAdapter, DbDataAdapter).Fill(table)
            Dim detail As XmlElement = _layout("detail")
            Dim cols As List(Of XmlElement) = If(detail Is Nothing, New List(Of XmlElement), detail.SelectNodes("column").Cast(Of XmlElement)().ToList())
            For Each c As XmlElement In cols
                If c.GetAttribute("expr") <> "" Then table.Columns.Add(c.GetAttribute("field"), GetType(Decimal), c.GetAttribute("expr"))
            Next
            Dim view As New DataView(table, If(FilterString, ""), "", DataViewRowState.CurrentRows)
            Dim doc As New DevExpress.XtraPrinting.ReportDocument With {.Landscape = _layout.GetAttribute("landscape") = "true"}
            AddLines(_layout("header"), doc.Lines)
            AddLines(_layout("footer"), doc.FooterLines)
            For Each c As XmlElement In cols
                Dim right As Boolean = c.GetAttribute("align") = "right" OrElse DevExpress.XtraPrintingLinks.PrintableComponentLink.IsNumber(table.Columns(c.GetAttribute("field")).DataType)
                doc.AddColumn(c.GetAttribute("caption"), right, Val(c.GetAttribute("width")))
            Next
            Dim group As String = If(detail Is Nothing, "", detail.GetAttribute("group"))
            Dim sums(cols.Count - 1) As Decimal, running(cols.Count - 1) As Decimal, current As String = Nothing
            For Each rv As DataRowView In view
                If group <> "" AndAlso rv(group).ToString() <> current Then
                    If current IsNot Nothing Then AddTotals(doc, cols, sums, running)
                    current = rv(group).ToString()
                    doc.AddRow({detail.GetAttribute("groupcaption") & current}, True)
                    Array.Clear(sums, 0, sums.Length) : Array.Clear(running, 0, running.Length)
                End If
                Dim cells(cols.Count - 1) As String
                For j As Integer = 0 To cols.Count - 1
                    Dim v As Object = rv(cols(j).GetAttribute("field"))
                    If cols(j).GetAttribute("total") = "sum" AndAlso Not IsDBNull(v) Then sums(j) += CDec(v)
                    If cols(j).GetAttribute("running") = "true" AndAlso Not IsDBNull(v) Then running(j) += CDec(v) : v = running(j)
                    cells(j) = FormatValue(v, cols(j).GetAttribute("format"))
                Next
                If _detail.Visible Then doc.AddRow(cells)
            Next
            If current IsNot Nothing OrElse group = "" Then AddTotals(doc, cols, sums, running)
            PrintingSystem.Document = doc
        End Sub

        Public Sub Print()
            CreateDocument()
            PrintingSystem.Print()
        End Sub

        Private Sub AddLines(band As XmlElement, lines As List(Of DevExpress.XtraPrinting.DocumentLine))
            If band Is Nothing Then Return
            For Each line As XmlElement In band.SelectNodes("line")
                Dim text As String = ""
                For Each part As XmlElement In line.SelectNodes("label")
                    text &= If(part.HasAttribute("name"), FindControl(part.GetAttribute("name"), True).Text, part.InnerText)
                Next
                Dim align As StringAlignment = If(line.GetAttribute("align") = "center", StringAlignment.Center, If(line.GetAttribute("align") = "right", StringAlignment.Far, StringAlignment.Near))
                lines.Add(New DevExpress.XtraPrinting.DocumentLine With {.Text = text, .Bold = line.GetAttribute("bold") = "true", .Alignment = align})
            Next
        End Sub

        ''' <summary>A bold row of the sums, and of the last value of each running column.</summary>
        Private Shared Sub AddTotals(doc As DevExpress.XtraPrinting.ReportDocument, cols As List(Of XmlElement), sums As Decimal(), running As Decimal())
            If Not cols.Any(Function(c) c.GetAttribute("total") = "sum") Then Return
            Dim cells(cols.Count - 1) As String
            For j As Integer = 0 To cols.Count - 1
                If cols(j).GetAttribute("total") = "sum" Then cells(j) = FormatValue(sums(j), cols(j).GetAttribute("format"))
                If cols(j).GetAttribute("running") = "true" Then cells(j) = FormatValue(running(j), cols(j).GetAttribute("format"))
                If cells(j) Is Nothing Then cells(j) = ""
            Next
            If cells(0) = "" Then cells(0) = "Jumlah"
            doc.AddRow(cells, True)
        End Sub

        Private Shared Function FormatValue(v As Object, format As String) As String
            If v Is Nothing OrElse IsDBNull(v) Then Return ""
            If format <> "" AndAlso TypeOf v Is IFormattable Then Return DirectCast(v, IFormattable).ToString(format, Nothing)
            Return v.ToString()
        End Function
    End Class
End Namespace
