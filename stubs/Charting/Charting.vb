' Stand-in for System.Windows.Forms.DataVisualization.Charting (Mono's is an empty shell whose Chart
' throws NotImplementedException). Only the types and members the program uses: a Chart keeps every
' series and point handed to it, so they can be read back, and paints them plainly - columns, lines
' or splines over one chart area, or a pie - with its titles and legend.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Globalization
Imports System.Windows.Forms

Namespace System.Windows.Forms.DataVisualization.Charting

    Public Enum SeriesChartType
        Line = 3
        Spline = 4
        Column = 10
        Pie = 17
    End Enum
    Public Enum ChartDashStyle
        NotSet = 0
        Solid = 5
    End Enum
    Public Enum GradientStyle
        None = 0
        LeftRight = 1
        HorizontalCenter = 6
    End Enum
    Public Enum BorderSkinStyle
        None = 0
        Emboss = 1
    End Enum
    Public Enum ChartColorPalette
        None = 0
        Bright = 1
    End Enum
    Public Enum MarkerStyle
        None = 0
        Circle = 2
    End Enum
    Public Enum Docking
        Top = 0
        Right = 1
        Bottom = 2
    End Enum
    Public Enum LegendStyle
        Table = 0
        Column = 2
    End Enum
    Public Enum LightStyle
        None = 0
        Realistic = 2
    End Enum
    Public Enum TextOrientation
        Auto = 0
        Horizontal = 1
    End Enum
    Public Enum IntervalAutoMode
        FixedCount = 0
        VariableCount = 1
    End Enum
    <Flags> Public Enum LabelAutoFitStyles
        None = 0
        IncreaseFont = 1
        DecreaseFont = 2
        LabelsAngleStep30 = 8
        WordWrap = 64
    End Enum
    Public Enum LabelOutsidePlotAreaStyle
        Yes = 0
        [Partial] = 2
    End Enum

    ''' <summary>An element a chart finds by name and repaints for.</summary>
    Public Class ChartNamedElement
        Public Property Name As String = ""
        Friend objChart As Chart
        Friend Sub Changed()
            If objChart IsNot Nothing Then objChart.Invalidate()
        End Sub
    End Class

    ''' <summary>A chart's list of areas, legends, series or titles, by index or by name.</summary>
    Public Class ChartNamedElementCollection(Of T As ChartNamedElement)
        Inherits Collection(Of T)
        Friend objChart As Chart
        Default Public Overloads ReadOnly Property Item(strName As String) As T
            Get
                For Each objItem As T In Me
                    If objItem.Name = strName Then Return objItem
                Next
                Throw New ArgumentException("A chart element with the name '" & strName & "' could not be found in the '" & GetType(T).Name & "' collection.")
            End Get
        End Property
        ''' <summary>
        ''' Duplicate names are accepted here, and the name indexer then returns the first match;
        ''' the real chart's collections throw ArgumentException when an element is added under a
        ''' name they already hold.
        ''' </summary>
        Protected Overrides Sub InsertItem(intIndex As Integer, objItem As T)
            MyBase.InsertItem(intIndex, objItem)
            objItem.objChart = objChart
            objItem.Changed()
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            If objChart IsNot Nothing Then objChart.Invalidate()
        End Sub
    End Class

    Public Class BorderSkin
        Public Property SkinStyle As BorderSkinStyle = BorderSkinStyle.None
        Public Property PageColor As Color = Color.White
        Public Property BackGradientStyle As GradientStyle = GradientStyle.None
    End Class

    Public Class Title
        Inherits ChartNamedElement
        Public Property Text As String = ""
        Public Property Font As Font = New Font("Microsoft Sans Serif", 8.0F)
    End Class

    Public Class Legend
        Inherits ChartNamedElement
        Public Property Docking As Docking = Docking.Right
        Public Property Font As Font = New Font("Microsoft Sans Serif", 8.0F)
        Public Property LegendStyle As LegendStyle = LegendStyle.Table
        Public Property IsTextAutoFit As Boolean = True
        Public Property AutoFitMinFontSize As Integer = 7
    End Class

    Public Class Area3DStyle
        ''' <summary>
        ''' Only stored in this stub: painting is always flat, whereas the real chart draws the area
        ''' in 3D when this is set.
        ''' </summary>
        Public Property Enable3D As Boolean
        Public Property LightStyle As LightStyle = LightStyle.None
    End Class

    Public Class LabelStyle
        Public Property Angle As Integer
        Public Property Interval As Double
        Public Property Font As Font = New Font("Microsoft Sans Serif", 8.0F)
        Public Property TruncatedLabels As Boolean
    End Class
    Public Class TickMark
        Public Property Interval As Double
    End Class
    Public Class Grid
        Public Property Enabled As Boolean
    End Class

    Public Class Axis
        Friend objArea As ChartArea
        Private booStartedFromZero As Boolean = True
        Public Property Title As String = ""
        Public Property TitleFont As Font = New Font("Microsoft Sans Serif", 8.0F)
        Public Property TextOrientation As TextOrientation = TextOrientation.Auto
        Public Property Interval As Double
        Public Property IntervalAutoMode As IntervalAutoMode = IntervalAutoMode.FixedCount
        Public Property IsLabelAutoFit As Boolean = True
        Public Property LabelAutoFitStyle As LabelAutoFitStyles = LabelAutoFitStyles.IncreaseFont Or LabelAutoFitStyles.DecreaseFont Or LabelAutoFitStyles.WordWrap
        Public Property MaximumAutoSize As Single = 75.0F
        Public ReadOnly Property LabelStyle As New LabelStyle
        Public ReadOnly Property MajorTickMark As New TickMark
        Public ReadOnly Property MinorGrid As New Grid
        Public Property IsStartedFromZero As Boolean
            Get
                Return booStartedFromZero
            End Get
            Set(value As Boolean)
                booStartedFromZero = value
                If objArea IsNot Nothing Then objArea.Changed()
            End Set
        End Property
    End Class

    Public Class ChartArea
        Inherits ChartNamedElement
        Public ReadOnly Property AxisX As New Axis With {.objArea = Me}
        Public ReadOnly Property AxisY As New Axis With {.objArea = Me}
        Public ReadOnly Property Area3DStyle As New Area3DStyle
    End Class

    Public Class SmartLabelStyle
        Public Property AllowOutsidePlotArea As LabelOutsidePlotAreaStyle = LabelOutsidePlotAreaStyle.[Partial]
        Public Property MaxMovingDistance As Double = 30.0
    End Class

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValues As Double() = {0.0}
        Public Property AxisLabel As String = ""
    End Class

    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)
        Private ReadOnly objSeries As Series
        Friend Sub New(objOwner As Series)
            objSeries = objOwner
        End Sub

        ''' <summary>Adds a point: a string X becomes its axis label, a date its OLE date, anything else a number.</summary>
        Public Function AddXY(xValue As Object, ParamArray yValue As Object()) As Integer
            If xValue Is Nothing Then Throw New ArgumentNullException("xValue")
            If yValue Is Nothing Then Throw New ArgumentNullException("yValue")
            Dim objPoint As New DataPoint
            Dim dblY(yValue.Length - 1) As Double
            For intI As Integer = 0 To yValue.Length - 1
                dblY(intI) = ConvertValue(yValue(intI))
            Next
            objPoint.YValues = dblY
            If TypeOf xValue Is String Then objPoint.AxisLabel = CStr(xValue) Else objPoint.XValue = ConvertValue(xValue)
            Add(objPoint)
            Return Count - 1
        End Function

        ' As the chart reads values: empty or NaN is 0, dates are OLE dates, text is parsed invariant first, then local, else 0
        Private Shared Function ConvertValue(objValue As Object) As Double
            Dim dblValue As Double
            If objValue Is Nothing OrElse TypeOf objValue Is DBNull Then Return 0
            If (TypeOf objValue Is Double OrElse TypeOf objValue Is Single) AndAlso Double.IsNaN(CDbl(objValue)) Then Return 0
            If TypeOf objValue Is Date Then Return CDate(objValue).ToOADate()
            If TypeOf objValue Is Boolean Then Return If(CBool(objValue), 1.0, 0.0)
            If TypeOf objValue Is IConvertible AndAlso Not TypeOf objValue Is String AndAlso Not TypeOf objValue Is Char Then Return Convert.ToDouble(objValue, CultureInfo.InvariantCulture)
            If Not Double.TryParse(objValue.ToString(), NumberStyles.Any, CultureInfo.InvariantCulture, dblValue) Then
                Double.TryParse(objValue.ToString(), NumberStyles.Any, CultureInfo.CurrentCulture, dblValue)
            End If
            Return dblValue
        End Function

        Protected Overrides Sub InsertItem(intIndex As Integer, objItem As DataPoint)
            MyBase.InsertItem(intIndex, objItem)
            objSeries.Changed()
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            objSeries.Changed()
        End Sub
    End Class

    Public Class Series
        Inherits ChartNamedElement
        Public Property ChartType As SeriesChartType = SeriesChartType.Column
        Public Property ChartArea As String = ""
        Public Property Legend As String = ""
        Public Property LegendText As String = ""
        Public Property BorderWidth As Integer = 1
        Public Property MarkerStyle As MarkerStyle = MarkerStyle.None
        Public Property MarkerSize As Integer = 5
        Public Property MarkerBorderWidth As Integer = 1
        Public Property MarkerBorderColor As Color = Color.Empty
        Public Property Font As Font = New Font("Microsoft Sans Serif", 8.0F)
        ''' <summary>
        ''' Only pie slices get value labels in this stub; the real chart also labels the points of
        ''' column and line series when this is set.
        ''' </summary>
        Public Property IsValueShownAsLabel As Boolean
        Public Property LabelFormat As String = ""
        Public Property CustomProperties As String = ""
        Public ReadOnly Property SmartLabelStyle As New SmartLabelStyle
        Public ReadOnly Property Points As DataPointCollection
        Public Sub New()
            Points = New DataPointCollection(Me)
        End Sub
        Friend Function LabelFor(objPoint As DataPoint) As String
            Return String.Format(CultureInfo.CurrentCulture, "{0:" & LabelFormat & "}", objPoint.YValues(0))
        End Function
    End Class

    ''' <summary>The chart control: titles at the top, the legend where it is docked, the first chart area in the rest.</summary>
    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        ' The Bright palette, in the order series (or pie slices) take their colours
        Private Shared ReadOnly colBright As Color() = {Color.Green, Color.Blue, Color.Purple, Color.Lime, Color.Fuchsia, Color.Teal, Color.Yellow, Color.Gray, Color.Aqua, Color.Navy, Color.Maroon, Color.Red, Color.Olive, Color.Silver, Color.Tomato, Color.Moccasin}

        Public ReadOnly Property ChartAreas As New ChartNamedElementCollection(Of ChartArea)
        Public ReadOnly Property Legends As New ChartNamedElementCollection(Of Legend)
        Public ReadOnly Property Series As New ChartNamedElementCollection(Of Charting.Series)
        Public ReadOnly Property Titles As New ChartNamedElementCollection(Of Title)
        Public ReadOnly Property BorderSkin As New BorderSkin
        ''' <summary>
        ''' Never read when painting, which always takes the Bright colours; the real chart's
        ''' default palette is BrightPastel, not Bright.
        ''' </summary>
        Public Property Palette As ChartColorPalette = ChartColorPalette.Bright
        Public Property BorderlineColor As Color = Color.White
        Public Property BorderlineWidth As Integer = 1
        Public Property BorderlineDashStyle As ChartDashStyle = ChartDashStyle.NotSet
        Public Property BackGradientStyle As GradientStyle = GradientStyle.None
        Public Property BackSecondaryColor As Color = Color.Empty
        Public Property BackImageTransparentColor As Color = Color.Empty

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint, True)
            BackColor = Color.White
            ChartAreas.objChart = Me : Legends.objChart = Me : Series.objChart = Me : Titles.objChart = Me
        End Sub

        ' Mono leaves the native window at its docked size when Dock goes back to None; put it at the kept bounds
        Protected Overrides Sub OnDockChanged(e As EventArgs)
            MyBase.OnDockChanged(e)
            If Dock = DockStyle.None AndAlso IsHandleCreated Then
                Dim rctKept As Rectangle = Bounds
                Bounds = Rectangle.Empty : Bounds = rctKept
            End If
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub

        Private Shared Function ColourAt(intIndex As Integer) As Color
            Return colBright(intIndex Mod colBright.Length)
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            Dim rctChart As New Rectangle(0, 0, Width - 1, Height - 1)
            g.SmoothingMode = SmoothingMode.AntiAlias
            If BorderSkin.SkinStyle <> BorderSkinStyle.None Then
                Using brsPage As New SolidBrush(BorderSkin.PageColor)
                    g.FillRectangle(brsPage, 0, 0, Width, Height)
                End Using
                rctChart.Inflate(-5, -5)
            End If
            If rctChart.Width < 10 OrElse rctChart.Height < 10 Then MyBase.OnPaint(e) : Return
            If BackGradientStyle = GradientStyle.LeftRight AndAlso Not BackSecondaryColor.IsEmpty Then
                Using brsBack As New LinearGradientBrush(rctChart, BackColor, BackSecondaryColor, LinearGradientMode.Horizontal)
                    g.FillRectangle(brsBack, rctChart)
                End Using
            ElseIf BorderSkin.SkinStyle <> BorderSkinStyle.None Then
                Using brsBack As New SolidBrush(BackColor)
                    g.FillRectangle(brsBack, rctChart)
                End Using
            End If
            If BorderSkin.SkinStyle <> BorderSkinStyle.None Then g.DrawRectangle(Pens.Gray, rctChart)
            If BorderlineDashStyle <> ChartDashStyle.NotSet AndAlso BorderlineWidth > 0 Then
                Using penBorder As New Pen(BorderlineColor, BorderlineWidth)
                    g.DrawRectangle(penBorder, rctChart)
                End Using
            End If
            rctChart.Inflate(-4, -4)

            ' Titles, one under another
            For Each objTitle As Title In Titles
                Dim sizTitle As SizeF = g.MeasureString(objTitle.Text, objTitle.Font, rctChart.Width)
                g.DrawString(objTitle.Text, objTitle.Font, Brushes.Black, New RectangleF(rctChart.Left, rctChart.Top, rctChart.Width, sizTitle.Height), New StringFormat With {.Alignment = StringAlignment.Center})
                rctChart = New Rectangle(rctChart.Left, rctChart.Top + CInt(sizTitle.Height) + 2, rctChart.Width, rctChart.Height - CInt(sizTitle.Height) - 2)
            Next

            ' A pie's legend names its points, any other chart's its series
            Dim objPie As Series = Nothing
            For Each objSeries As Series In Series
                If objSeries.ChartType = SeriesChartType.Pie Then objPie = objSeries : Exit For
            Next
            Dim strEntries As New List(Of String)
            If objPie IsNot Nothing Then
                For Each objPoint As DataPoint In objPie.Points
                    strEntries.Add(objPoint.AxisLabel)
                Next
            Else
                For Each objSeries As Series In Series
                    strEntries.Add(If(objSeries.LegendText <> "", objSeries.LegendText, objSeries.Name))
                Next
            End If
            ' Only the first legend is drawn and each series' Legend name is ignored, whereas the
            ' real chart draws every legend with the series assigned to it.
            If Legends.Count > 0 AndAlso strEntries.Count > 0 Then rctChart = PaintLegend(g, Legends(0), strEntries, rctChart)
            If ChartAreas.Count = 0 OrElse rctChart.Width < 20 OrElse rctChart.Height < 20 Then MyBase.OnPaint(e) : Return

            ' Only one area is drawn. If any series is a pie, only the first pie series is drawn
            ' and all other series are left out. Otherwise every series goes into the first area,
            ' whatever its ChartArea name says. The real chart draws each of its areas with its
            ' own series.
            If objPie IsNot Nothing Then PaintPie(g, objPie, rctChart) Else PaintAxes(g, ChartAreas(0), rctChart)
            MyBase.OnPaint(e)
        End Sub

        ' Draws the legend's colour boxes and texts; returns what is left of the rectangle
        Private Function PaintLegend(g As Graphics, objLegend As Legend, strEntries As List(Of String), rctChart As Rectangle) As Rectangle
            Dim sinLine As Single = objLegend.Font.GetHeight(g) + 2
            Dim sinWidest As Single = 0
            For Each strEntry As String In strEntries
                sinWidest = Math.Max(sinWidest, g.MeasureString(strEntry, objLegend.Font).Width + sinLine + 4)
            Next
            Dim sinX, sinY As Single
            Dim rctLeft As Rectangle
            If objLegend.Docking = Docking.Right Then
                sinWidest = Math.Min(sinWidest, rctChart.Width / 2.0F)
                sinX = rctChart.Right - sinWidest
                sinY = rctChart.Top + Math.Max(0, (rctChart.Height - sinLine * strEntries.Count) / 2)
                rctLeft = New Rectangle(rctChart.Left, rctChart.Top, rctChart.Width - CInt(sinWidest) - 4, rctChart.Height)
            Else
                Dim intPerRow As Integer = Math.Max(1, CInt(Math.Floor(rctChart.Width / sinWidest)))
                Dim intRows As Integer = CInt(Math.Ceiling(strEntries.Count / intPerRow))
                Dim sinHeight As Single = intRows * sinLine + 2
                sinX = rctChart.Left + Math.Max(0, (rctChart.Width - Math.Min(intPerRow, strEntries.Count) * sinWidest) / 2)
                If objLegend.Docking = Docking.Top Then
                    sinY = rctChart.Top
                    rctLeft = New Rectangle(rctChart.Left, rctChart.Top + CInt(sinHeight), rctChart.Width, rctChart.Height - CInt(sinHeight))
                Else
                    sinY = rctChart.Bottom - sinHeight
                    rctLeft = New Rectangle(rctChart.Left, rctChart.Top, rctChart.Width, rctChart.Height - CInt(sinHeight))
                End If
            End If
            Dim sinLeft As Single = sinX
            For intI As Integer = 0 To strEntries.Count - 1
                If objLegend.Docking <> Docking.Right AndAlso sinX + sinWidest > rctChart.Right + 1 AndAlso sinX > sinLeft Then sinX = sinLeft : sinY += sinLine
                Using brsBox As New SolidBrush(ColourAt(intI))
                    g.FillRectangle(brsBox, sinX, sinY + 2, sinLine - 4, sinLine - 4)
                End Using
                g.DrawString(strEntries(intI), objLegend.Font, Brushes.Black, New RectangleF(sinX + sinLine, sinY, sinWidest - sinLine, sinLine))
                If objLegend.Docking = Docking.Right Then sinY += sinLine Else sinX += sinWidest
            Next
            Return rctLeft
        End Function

        Private Sub PaintPie(g As Graphics, objPie As Series, rctArea As Rectangle)
            Dim dblTotal As Double = 0
            For Each objPoint As DataPoint In objPie.Points
                dblTotal += Math.Abs(objPoint.YValues(0))
            Next
            If dblTotal <= 0 Then Return
            Dim intSide As Integer = Math.Min(rctArea.Width, rctArea.Height) - 8
            Dim rctPie As New Rectangle(rctArea.Left + (rctArea.Width - intSide) \ 2, rctArea.Top + (rctArea.Height - intSide) \ 2, intSide, intSide)
            Dim booLabels As Boolean = objPie.IsValueShownAsLabel AndAlso Not objPie.CustomProperties.Replace(" ", "").ToLowerInvariant().Contains("pielabelstyle=disabled")
            Dim sinStart As Single = 270.0F
            For intI As Integer = 0 To objPie.Points.Count - 1
                Dim sinSweep As Single = CSng(360.0 * Math.Abs(objPie.Points(intI).YValues(0)) / dblTotal)
                Using brsSlice As New SolidBrush(ColourAt(intI))
                    g.FillPie(brsSlice, rctPie, sinStart, sinSweep)
                End Using
                g.DrawPie(Pens.White, rctPie, sinStart, sinSweep)
                If booLabels AndAlso sinSweep > 0 Then
                    Dim dblMid As Double = (sinStart + sinSweep / 2) * Math.PI / 180
                    Dim strLabel As String = objPie.LabelFor(objPie.Points(intI))
                    Dim sizLabel As SizeF = g.MeasureString(strLabel, objPie.Font)
                    g.DrawString(strLabel, objPie.Font, Brushes.Black, CSng(rctPie.Left + intSide / 2 * (1 + 0.65 * Math.Cos(dblMid)) - sizLabel.Width / 2), CSng(rctPie.Top + intSide / 2 * (1 + 0.65 * Math.Sin(dblMid)) - sizLabel.Height / 2))
                End If
                sinStart += sinSweep
            Next
        End Sub

        ' Columns, lines and splines over indexed X positions (one slot per point, labelled by the first series)
        Private Sub PaintAxes(g As Graphics, objArea As ChartArea, rctArea As Rectangle)
            ' X positions here are point indexes, one slot per point, so XValue never places a
            ' point; the real chart places the points of column and line series by their numeric X
            ' values along the axis.
            Dim intCount As Integer = 0
            Dim dblMin As Double = Double.MaxValue, dblMax As Double = Double.MinValue
            Dim objLabels As Series = Nothing
            Dim intColumns As Integer = 0
            For Each objSeries As Series In Series
                If objSeries.Points.Count > intCount Then intCount = objSeries.Points.Count : objLabels = objSeries
                If objSeries.ChartType = SeriesChartType.Column Then intColumns += 1
                For Each objPoint As DataPoint In objSeries.Points
                    dblMin = Math.Min(dblMin, objPoint.YValues(0)) : dblMax = Math.Max(dblMax, objPoint.YValues(0))
                Next
            Next
            If intCount = 0 Then dblMin = 0 : dblMax = 1
            If objArea.AxisY.IsStartedFromZero OrElse intColumns > 0 Then dblMin = Math.Min(dblMin, 0) : dblMax = Math.Max(dblMax, 0)
            If dblMax - dblMin < 0.000001 Then dblMax = dblMin + 1
            Dim dblStep As Double = Math.Pow(10, Math.Floor(Math.Log10((dblMax - dblMin) / 5)))
            For Each dblFactor As Double In {2.0, 5.0, 10.0}
                If (dblMax - dblMin) / dblStep <= 8 Then Exit For
                dblStep = Math.Pow(10, Math.Floor(Math.Log10((dblMax - dblMin) / 5))) * dblFactor
            Next
            dblMin = Math.Floor(dblMin / dblStep) * dblStep : dblMax = Math.Ceiling(dblMax / dblStep) * dblStep

            ' Room for the Y labels and title at the left, the X labels and title below
            Dim fntX As Font = objArea.AxisX.LabelStyle.Font, fntY As Font = objArea.AxisY.LabelStyle.Font
            Dim sinYLabels As Single = Math.Max(g.MeasureString(dblMin.ToString("G6"), fntY).Width, g.MeasureString(dblMax.ToString("G6"), fntY).Width)
            Dim sizYTitle As SizeF = g.MeasureString(objArea.AxisY.Title, objArea.AxisY.TitleFont)
            Dim sinYTitle As Single = If(objArea.AxisY.Title = "", 0, sizYTitle.Width)
            Dim sinXLabels As Single = fntX.GetHeight(g)
            Dim booUpright As Boolean = objArea.AxisX.LabelStyle.Angle <> 0
            If booUpright AndAlso objLabels IsNot Nothing Then
                For Each objPoint As DataPoint In objLabels.Points
                    sinXLabels = Math.Max(sinXLabels, g.MeasureString(XLabel(objPoint), fntX).Width)
                Next
                sinXLabels = Math.Min(sinXLabels, rctArea.Height / 3.0F)
            End If
            Dim sinXTitle As Single = If(objArea.AxisX.Title = "", 0, g.MeasureString(objArea.AxisX.Title, objArea.AxisX.TitleFont).Height)
            Dim rctPlot As New RectangleF(rctArea.Left + sinYTitle + sinYLabels + 8, rctArea.Top + 6, 0, 0)
            rctPlot.Width = rctArea.Right - 8 - rctPlot.Left
            rctPlot.Height = rctArea.Bottom - sinXTitle - sinXLabels - 8 - rctPlot.Top
            If rctPlot.Width < 10 OrElse rctPlot.Height < 10 Then Return
            Dim fncY As Func(Of Double, Single) = Function(dblY) CSng(rctPlot.Bottom - (dblY - dblMin) / (dblMax - dblMin) * rctPlot.Height)
            Dim sinSlot As Single = rctPlot.Width / Math.Max(1, intCount)

            ' Grid, Y labels and axis titles
            Using penMinor As New Pen(Color.Gainsboro) With {.DashStyle = DashStyle.Dot}
                For dblY As Double = dblMin To dblMax + dblStep / 2 Step dblStep
                    If objArea.AxisY.MinorGrid.Enabled AndAlso dblY + dblStep / 2 < dblMax Then g.DrawLine(penMinor, rctPlot.Left, fncY(dblY + dblStep / 2), rctPlot.Right, fncY(dblY + dblStep / 2))
                    g.DrawLine(Pens.Silver, rctPlot.Left, fncY(dblY), rctPlot.Right, fncY(dblY))
                    Dim strY As String = Math.Round(dblY, 10).ToString("G6")
                    Dim sizY As SizeF = g.MeasureString(strY, fntY)
                    g.DrawString(strY, fntY, Brushes.Black, rctPlot.Left - 4 - sizY.Width, fncY(dblY) - sizY.Height / 2)
                Next
            End Using
            g.DrawLine(Pens.Black, rctPlot.Left, rctPlot.Top, rctPlot.Left, rctPlot.Bottom)
            g.DrawLine(Pens.Black, rctPlot.Left, rctPlot.Bottom, rctPlot.Right, rctPlot.Bottom)
            g.DrawString(objArea.AxisY.Title, objArea.AxisY.TitleFont, Brushes.Black, rctArea.Left, rctPlot.Top + (rctPlot.Height - sizYTitle.Height) / 2)
            If sinXTitle > 0 Then g.DrawString(objArea.AxisX.Title, objArea.AxisX.TitleFont, Brushes.Black, New RectangleF(rctPlot.Left, rctArea.Bottom - sinXTitle, rctPlot.Width, sinXTitle), New StringFormat With {.Alignment = StringAlignment.Center})

            ' X labels: every Interval'th slot, or as many as fit when no interval is set
            If objLabels IsNot Nothing Then
                Dim dblEvery As Double = If(objArea.AxisX.LabelStyle.Interval > 0, objArea.AxisX.LabelStyle.Interval, objArea.AxisX.Interval)
                Dim intEvery As Integer = If(dblEvery >= 1, CInt(dblEvery), Math.Max(1, CInt(Math.Ceiling(intCount * (fntX.GetHeight(g) + 2) / rctPlot.Width))))
                For intI As Integer = 0 To intCount - 1 Step intEvery
                    Dim strX As String = XLabel(objLabels.Points(intI))
                    Dim sinX As Single = rctPlot.Left + (intI + 0.5F) * sinSlot
                    g.DrawLine(Pens.Black, sinX, rctPlot.Bottom, sinX, rctPlot.Bottom + 3)
                    Dim g2 As GraphicsState = g.Save()
                    g.TranslateTransform(sinX, rctPlot.Bottom + 4)
                    If booUpright Then
                        g.RotateTransform(objArea.AxisX.LabelStyle.Angle)
                        g.DrawString(strX, fntX, Brushes.Black, New RectangleF(0, -fntX.GetHeight(g) / 2, sinXLabels, fntX.GetHeight(g)))
                    Else
                        g.DrawString(strX, fntX, Brushes.Black, -g.MeasureString(strX, fntX).Width / 2, 0)
                    End If
                    g.Restore(g2)
                Next
            End If

            ' The series themselves, each in its palette colour
            Dim intColumn As Integer = 0
            For intS As Integer = 0 To Series.Count - 1
                Dim objSeries As Series = Series(intS)
                Dim colSeries As Color = ColourAt(intS)
                Dim ptfPoints(objSeries.Points.Count - 1) As PointF
                For intI As Integer = 0 To objSeries.Points.Count - 1
                    ptfPoints(intI) = New PointF(rctPlot.Left + (intI + 0.5F) * sinSlot, fncY(objSeries.Points(intI).YValues(0)))
                Next
                If objSeries.ChartType = SeriesChartType.Column Then
                    Dim sinBar As Single = sinSlot * 0.8F / intColumns
                    Using brsBar As New SolidBrush(colSeries)
                        For Each ptfPoint As PointF In ptfPoints
                            Dim sinZero As Single = fncY(Math.Max(dblMin, Math.Min(0, dblMax)))
                            g.FillRectangle(brsBar, ptfPoint.X - sinSlot * 0.4F + intColumn * sinBar, Math.Min(ptfPoint.Y, sinZero), sinBar, Math.Abs(sinZero - ptfPoint.Y))
                        Next
                    End Using
                    intColumn += 1
                ElseIf ptfPoints.Length > 1 Then
                    Using penLine As New Pen(colSeries, Math.Max(1, objSeries.BorderWidth))
                        If objSeries.ChartType = SeriesChartType.Spline Then g.DrawCurve(penLine, ptfPoints) Else g.DrawLines(penLine, ptfPoints)
                    End Using
                End If
                For intI As Integer = 0 To ptfPoints.Length - 1
                    Dim ptfPoint As PointF = ptfPoints(intI)
                    If objSeries.ChartType <> SeriesChartType.Column AndAlso (objSeries.MarkerStyle = MarkerStyle.Circle OrElse ptfPoints.Length = 1) Then
                        Dim sinSize As Single = Math.Max(objSeries.MarkerSize, 3)
                        Using brsMarker As New SolidBrush(colSeries)
                            g.FillEllipse(brsMarker, ptfPoint.X - sinSize / 2, ptfPoint.Y - sinSize / 2, sinSize, sinSize)
                        End Using
                    End If
                Next
            Next
        End Sub

        Private Shared Function XLabel(objPoint As DataPoint) As String
            Return If(objPoint.AxisLabel <> "", objPoint.AxisLabel, objPoint.XValue.ToString("G6"))
        End Function
    End Class

End Namespace
