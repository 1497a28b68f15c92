' Stand-in for Microsoft.VisualBasic.PowerPacks (ShapeContainer, RectangleShape, LineShape) and
' Microsoft.VisualBasic.PowerPacks.Printing.PrintForm, which are not to be had on Mono/Linux.
' Only the members the program calls: shapes are painted by their container, which hands its
' MouseDown/MouseMove/MouseUp to the shape under the pointer (in container coordinates), and
' PrintForm prints a form's client area through a System.Drawing.Printing.PrintDocument.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Windows.Forms

Namespace Microsoft.VisualBasic.PowerPacks

    Public Enum BackStyle
        Transparent = 0
        Opaque = 1
    End Enum

    ''' <summary>A control, docked over its form, that paints its shapes and passes them the mouse.</summary>
    Public Class ShapeContainer
        Inherits Control

        Private ReadOnly mcolShapes As ShapeCollection
        Private mshpCaptured As Shape

        Public Sub New()
            mcolShapes = New ShapeCollection(Me)
            Dock = DockStyle.Fill
            DoubleBuffered = True
            ResizeRedraw = True
        End Sub

        Public ReadOnly Property Shapes As ShapeCollection
            Get
                Return mcolShapes
            End Get
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            ' The first shape is on top, so the last is painted first.
            For intI As Integer = mcolShapes.Count - 1 To 0 Step -1
                mcolShapes(intI).Draw(e.Graphics)
            Next
        End Sub

        ' The form's automatic scaling (font size) moves and sizes the shapes with the controls.
        Protected Overrides Sub ScaleControl(ByVal factor As SizeF, ByVal specified As BoundsSpecified)
            MyBase.ScaleControl(factor, specified)
            For Each shp As Shape In mcolShapes
                shp.Scale(factor)
            Next
        End Sub

        Private Function ShapeAt(ByVal pt As Point) As Shape
            For Each shp As Shape In mcolShapes
                If shp.HitTest(pt) Then Return shp
            Next
            Return Nothing
        End Function

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            ' The shape pressed keeps the mouse until the button comes up, as a control does.
            mshpCaptured = ShapeAt(e.Location)
            If mshpCaptured IsNot Nothing Then mshpCaptured.RaiseMouseDown(e)
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            Dim shp As Shape = If(mshpCaptured, ShapeAt(e.Location))
            If shp IsNot Nothing Then shp.RaiseMouseMove(e)
            MyBase.OnMouseMove(e)
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            Dim shp As Shape = If(mshpCaptured, ShapeAt(e.Location))
            mshpCaptured = Nothing
            If shp IsNot Nothing Then shp.RaiseMouseUp(e)
            MyBase.OnMouseUp(e)
        End Sub
    End Class

    Public Class ShapeCollection
        Inherits System.Collections.ObjectModel.Collection(Of Shape)

        Private ReadOnly mOwner As ShapeContainer

        Friend Sub New(ByVal owner As ShapeContainer)
            mOwner = owner
        End Sub

        Public Sub AddRange(ByVal shapes As Shape())
            For Each shp As Shape In shapes
                Add(shp)
            Next
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As Shape)
            MyBase.InsertItem(index, item)
            item.mParent = mOwner
            mOwner.Invalidate()
        End Sub
    End Class

    Public MustInherit Class Shape
        Friend mParent As ShapeContainer
        Private mclrBorder As Color = SystemColors.WindowText
        Private mintBorderWidth As Integer = 1

        Public Event MouseDown As MouseEventHandler
        Public Event MouseMove As MouseEventHandler
        Public Event MouseUp As MouseEventHandler

        Public Property Name As String

        Public Property BorderColor As Color
            Get
                Return mclrBorder
            End Get
            Set(ByVal value As Color)
                mclrBorder = value
                Repaint()
            End Set
        End Property

        Public Property BorderWidth As Integer
            Get
                Return mintBorderWidth
            End Get
            Set(ByVal value As Integer)
                mintBorderWidth = value
                Repaint()
            End Set
        End Property

        Protected Sub Repaint()
            If mParent IsNot Nothing Then mParent.Invalidate()
        End Sub

        Friend MustOverride Sub Draw(ByVal g As Graphics)
        Friend MustOverride Function HitTest(ByVal pt As Point) As Boolean
        Friend MustOverride Sub Scale(ByVal factor As SizeF)

        Friend Sub RaiseMouseDown(ByVal e As MouseEventArgs)
            RaiseEvent MouseDown(Me, e)
        End Sub

        Friend Sub RaiseMouseMove(ByVal e As MouseEventArgs)
            RaiseEvent MouseMove(Me, e)
        End Sub

        Friend Sub RaiseMouseUp(ByVal e As MouseEventArgs)
            RaiseEvent MouseUp(Me, e)
        End Sub
    End Class

    Public Class RectangleShape
        Inherits Shape

        Private mrctBounds As New Rectangle(0, 0, 75, 23)
        Private mclrBack As Color = SystemColors.Control
        Private mBackStyle As BackStyle = PowerPacks.BackStyle.Transparent
        Private mintCornerRadius As Integer

        Public Property Location As Point
            Get
                Return mrctBounds.Location
            End Get
            Set(ByVal value As Point)
                mrctBounds.Location = value
                Repaint()
            End Set
        End Property

        Public Property Size As Size
            Get
                Return mrctBounds.Size
            End Get
            Set(ByVal value As Size)
                mrctBounds.Size = value
                Repaint()
            End Set
        End Property

        Public Property Left As Integer
            Get
                Return mrctBounds.X
            End Get
            Set(ByVal value As Integer)
                mrctBounds.X = value
                Repaint()
            End Set
        End Property

        Public Property Top As Integer
            Get
                Return mrctBounds.Y
            End Get
            Set(ByVal value As Integer)
                mrctBounds.Y = value
                Repaint()
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return mrctBounds.Width
            End Get
            Set(ByVal value As Integer)
                mrctBounds.Width = value
                Repaint()
            End Set
        End Property

        Public Property Height As Integer
            Get
                Return mrctBounds.Height
            End Get
            Set(ByVal value As Integer)
                mrctBounds.Height = value
                Repaint()
            End Set
        End Property

        Public Property BackColor As Color
            Get
                Return mclrBack
            End Get
            Set(ByVal value As Color)
                mclrBack = value
                Repaint()
            End Set
        End Property

        Public Property BackStyle As BackStyle
            Get
                Return mBackStyle
            End Get
            Set(ByVal value As BackStyle)
                mBackStyle = value
                Repaint()
            End Set
        End Property

        Public Property CornerRadius As Integer
            Get
                Return mintCornerRadius
            End Get
            Set(ByVal value As Integer)
                mintCornerRadius = value
                Repaint()
            End Set
        End Property

        Private Function Outline(ByVal rct As Rectangle) As GraphicsPath
            Dim pth As New GraphicsPath()
            Dim intD As Integer = Math.Min(mintCornerRadius * 2, Math.Min(rct.Width, rct.Height))
            If intD > 0 Then
                pth.AddArc(rct.X, rct.Y, intD, intD, 180, 90)
                pth.AddArc(rct.Right - intD, rct.Y, intD, intD, 270, 90)
                pth.AddArc(rct.Right - intD, rct.Bottom - intD, intD, intD, 0, 90)
                pth.AddArc(rct.X, rct.Bottom - intD, intD, intD, 90, 90)
                pth.CloseFigure()
            Else
                pth.AddRectangle(rct)
            End If
            Return pth
        End Function

        Friend Overrides Sub Draw(ByVal g As Graphics)
            ' One pixel in from the right and bottom so the outline stays inside the bounds.
            Dim rct As New Rectangle(mrctBounds.X, mrctBounds.Y, mrctBounds.Width - 1, mrctBounds.Height - 1)
            If rct.Width <= 0 OrElse rct.Height <= 0 Then Return
            If mBackStyle = PowerPacks.BackStyle.Opaque Then
                Using br As New SolidBrush(mclrBack), pth As GraphicsPath = Outline(rct)
                    g.FillPath(br, pth)
                End Using
            End If
            If BorderWidth > 0 Then
                ' A wide border is drawn inside the bounds.
                rct.Inflate(-(BorderWidth \ 2), -(BorderWidth \ 2))
                Using pn As New Pen(BorderColor, BorderWidth), pth As GraphicsPath = Outline(rct)
                    g.DrawPath(pn, pth)
                End Using
            End If
        End Sub

        Friend Overrides Function HitTest(ByVal pt As Point) As Boolean
            Return mrctBounds.Contains(pt)
        End Function

        Friend Overrides Sub Scale(ByVal factor As SizeF)
            mrctBounds = New Rectangle(CInt(mrctBounds.X * factor.Width), CInt(mrctBounds.Y * factor.Height),
                                       CInt(mrctBounds.Width * factor.Width), CInt(mrctBounds.Height * factor.Height))
            Repaint()
        End Sub
    End Class

    Public Class LineShape
        Inherits Shape

        Private mintX1, mintY1, mintX2, mintY2 As Integer

        Public Property X1 As Integer
            Get
                Return mintX1
            End Get
            Set(ByVal value As Integer)
                mintX1 = value
                Repaint()
            End Set
        End Property

        Public Property Y1 As Integer
            Get
                Return mintY1
            End Get
            Set(ByVal value As Integer)
                mintY1 = value
                Repaint()
            End Set
        End Property

        Public Property X2 As Integer
            Get
                Return mintX2
            End Get
            Set(ByVal value As Integer)
                mintX2 = value
                Repaint()
            End Set
        End Property

        Public Property Y2 As Integer
            Get
                Return mintY2
            End Get
            Set(ByVal value As Integer)
                mintY2 = value
                Repaint()
            End Set
        End Property

        Friend Overrides Sub Draw(ByVal g As Graphics)
            If BorderWidth <= 0 Then Return
            Using pn As New Pen(BorderColor, BorderWidth)
                g.DrawLine(pn, mintX1, mintY1, mintX2, mintY2)
            End Using
        End Sub

        Friend Overrides Function HitTest(ByVal pt As Point) As Boolean
            ' Within a couple of pixels of the segment counts as on the line.
            Dim dblDX As Double = mintX2 - mintX1, dblDY As Double = mintY2 - mintY1
            Dim dblLen2 As Double = dblDX * dblDX + dblDY * dblDY
            Dim dblT As Double = 0
            If dblLen2 > 0 Then dblT = Math.Max(0, Math.Min(1, ((pt.X - mintX1) * dblDX + (pt.Y - mintY1) * dblDY) / dblLen2))
            Dim dblX As Double = mintX1 + dblT * dblDX - pt.X, dblY As Double = mintY1 + dblT * dblDY - pt.Y
            Return Math.Sqrt(dblX * dblX + dblY * dblY) <= BorderWidth / 2 + 2
        End Function

        Friend Overrides Sub Scale(ByVal factor As SizeF)
            mintX1 = CInt(mintX1 * factor.Width) : mintX2 = CInt(mintX2 * factor.Width)
            mintY1 = CInt(mintY1 * factor.Height) : mintY2 = CInt(mintY2 * factor.Height)
            Repaint()
        End Sub
    End Class

End Namespace

Namespace Microsoft.VisualBasic.PowerPacks.Printing

    ''' <summary>Prints a form's client area as it stands on screen.</summary>
    Public Class PrintForm
        Inherits Component

        ''' <summary>
        ''' The real PrintForm.PrintOption also offers full-window and scrollable choices; this stub
        ''' declares only the client-area option.
        ''' </summary>
        Public Enum PrintOption
            CompatibleModeClientAreaOnly
        End Enum

        Private mSettings As New PrinterSettings()

        Public Property DocumentName As String = "document"
        Public Property Form As Form
        Public Property PrintAction As PrintAction = PrintAction.PrintToPrinter
        Public Property PrintFileName As String

        Public Sub New(ByVal container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        ''' <summary>Handed Nothing (no stored settings), it keeps the settings it has.</summary>
        Public Property PrinterSettings As PrinterSettings
            Get
                Return mSettings
            End Get
            Set(ByVal value As PrinterSettings)
                If value IsNot Nothing Then mSettings = value
            End Set
        End Property

        ''' <summary>Prints the client area of frm; the one option the program uses is the only one.</summary>
        Public Sub Print(ByVal frm As Form, ByVal printFlags As PrintOption)
            ' The stub ignores printFlags and always prints the client area, whereas the real
            ' PrintForm picks the client area or the whole window from the option passed.
            Form = frm
            Using bmpClient As New Bitmap(Math.Max(1, frm.ClientSize.Width), Math.Max(1, frm.ClientSize.Height)),
                  doc As New PrintDocument()
                frm.DrawToBitmap(bmpClient, New Rectangle(Point.Empty, bmpClient.Size))
                DrawChildren(frm, bmpClient, Point.Empty)

                doc.DocumentName = DocumentName
                doc.PrinterSettings = mSettings
                doc.DefaultPageSettings = mSettings.DefaultPageSettings
                AddHandler doc.PrintPage,
                    Sub(sender As Object, e As PrintPageEventArgs)
                        ' Shrunk to fit inside the margins when it is larger than the page.
                        Dim rctPage As Rectangle = e.MarginBounds
                        Dim sinScale As Single = Math.Min(1.0F, Math.Min(CSng(rctPage.Width / bmpClient.Width), CSng(rctPage.Height / bmpClient.Height)))
                        e.Graphics.DrawImage(bmpClient, rctPage.X, rctPage.Y, bmpClient.Width * sinScale, bmpClient.Height * sinScale)
                        e.HasMorePages = False
                    End Sub

                If PrintAction = PrintAction.PrintToPreview Then
                    Using dlgPreview As New PrintPreviewDialog()
                        dlgPreview.Document = doc
                        dlgPreview.ShowDialog()
                    End Using
                Else
                    mSettings.PrintToFile = (PrintAction = PrintAction.PrintToFile)
                    If mSettings.PrintToFile Then mSettings.PrintFileName = PrintFileName
                    doc.Print()
                End If
            End Using
        End Sub

        ' Mono's DrawToBitmap paints a control without its children, so they are drawn one by one,
        ' the bottom of the z-order first.
        Private Shared Sub DrawChildren(ByVal ctlParent As Control, ByVal bmp As Bitmap, ByVal ptOrigin As Point)
            For intI As Integer = ctlParent.Controls.Count - 1 To 0 Step -1
                Dim ctl As Control = ctlParent.Controls(intI)
                If Not ctl.Visible OrElse ctl.Width <= 0 OrElse ctl.Height <= 0 Then Continue For
                Dim ptAt As New Point(ptOrigin.X + ctl.Left, ptOrigin.Y + ctl.Top)
                ctl.DrawToBitmap(bmp, New Rectangle(ptAt, ctl.Size))
                DrawChildren(ctl, bmp, ptAt)
            Next
        End Sub
    End Class

End Namespace
