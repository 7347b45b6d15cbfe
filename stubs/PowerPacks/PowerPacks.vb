' Stand-in for Microsoft.VisualBasic.PowerPacks, which no package registry serves here.
' Only the members the program uses: a ShapeContainer control that paints its rectangle shapes
' in their fill colour (the signal strength bars on the MAIN tab).
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Windows.Forms

Public Enum FillStyle
    Transparent = 0
    Solid = 1
End Enum

Public MustInherit Class Shape
    Friend Container As ShapeContainer
    Public Property Name As String = ""

    Protected Sub Repaint()
        If Container IsNot Nothing Then Container.Invalidate()
    End Sub

    Friend MustOverride Sub Paint(ByVal g As Graphics)
End Class

Public Class RectangleShape
    Inherits Shape

    Private fLocation As Point
    Private fSize As Size
    Private fFillColor As Color = Color.Transparent
    Private fFillStyle As FillStyle = FillStyle.Transparent

    Public Property Location As Point
        Get
            Return fLocation
        End Get
        Set(ByVal value As Point)
            fLocation = value
            Repaint()
        End Set
    End Property

    Public Property Size As Size
        Get
            Return fSize
        End Get
        Set(ByVal value As Size)
            fSize = value
            Repaint()
        End Set
    End Property

    Public Property FillColor As Color
        Get
            Return fFillColor
        End Get
        Set(ByVal value As Color)
            fFillColor = value
            Repaint()
        End Set
    End Property

    Public Property FillStyle As FillStyle
        Get
            Return fFillStyle
        End Get
        Set(ByVal value As FillStyle)
            fFillStyle = value
            Repaint()
        End Set
    End Property

    Friend Overrides Sub Paint(ByVal g As Graphics)
        Dim bounds As New Rectangle(fLocation, fSize)
        If fFillStyle = FillStyle.Solid Then
            Using brush As New SolidBrush(fFillColor)
                g.FillRectangle(brush, bounds)
            End Using
        End If
        ' The outline is always a one-pixel black rectangle here, drawn whatever the fill style;
        ' the library's RectangleShape draws its border from its BorderColor, BorderWidth and
        ' BorderStyle, properties this stub does not have.
        g.DrawRectangle(Pens.Black, bounds)
    End Sub
End Class

Public Class ShapeCollection
    Private ReadOnly fOwner As ShapeContainer
    Private ReadOnly fShapes As New List(Of Shape)

    Friend Sub New(ByVal owner As ShapeContainer)
        fOwner = owner
    End Sub

    Public Sub AddRange(ByVal shapes() As Shape)
        For Each s As Shape In shapes
            s.Container = fOwner
            fShapes.Add(s)
        Next
        fOwner.Invalidate()
    End Sub

    Friend ReadOnly Property Items As List(Of Shape)
        Get
            Return fShapes
        End Get
    End Property
End Class

Public Class ShapeContainer
    Inherits UserControl

    Private ReadOnly fShapes As ShapeCollection

    Public Sub New()
        fShapes = New ShapeCollection(Me)
        DoubleBuffered = True
    End Sub

    Public ReadOnly Property Shapes As ShapeCollection
        Get
            Return fShapes
        End Get
    End Property

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        For Each s As Shape In fShapes.Items
            s.Paint(e.Graphics)
        Next
    End Sub
End Class
