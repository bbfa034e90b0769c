' Stand-in for the Visual Basic PowerPacks shapes (ShapeContainer, OvalShape), which can't be had
' here. It holds only what TricklerGUI calls: a container control that draws its shapes, and an
' oval filled with its BackColor that redraws when the colour changes.
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Windows.Forms

Namespace Microsoft.VisualBasic.PowerPacks

    Public Class ShapeContainer
        Inherits UserControl

        Public ReadOnly Property Shapes As New ShapeCollection(Me)

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            For Each s As Shape In Shapes
                s.Draw(e.Graphics)
            Next
        End Sub
    End Class

    Public Class ShapeCollection
        Inherits List(Of Shape)

        Private ReadOnly owner As ShapeContainer

        Public Sub New(owner As ShapeContainer)
            Me.owner = owner
        End Sub

        Public Overloads Sub AddRange(shapes As Shape())
            For Each s As Shape In shapes
                s.Parent = owner
                Add(s)
            Next
            owner.Invalidate()
        End Sub
    End Class

    Public MustInherit Class Shape
        Private back As Color = SystemColors.Control

        Public Property Name As String
        Public Property Location As Point
        Public Property Size As Size
        Friend Property Parent As ShapeContainer

        Public Property BackColor As Color
            Get
                Return back
            End Get
            Set(value As Color)
                back = value
                If Parent IsNot Nothing Then Parent.Invalidate()
            End Set
        End Property

        Friend MustOverride Sub Draw(g As Graphics)
    End Class

    Public Class OvalShape
        Inherits Shape

        Friend Overrides Sub Draw(g As Graphics)
            Dim r As New Rectangle(Location, Size)
            Using b As New SolidBrush(BackColor)
                g.FillEllipse(b, r)
            End Using
            g.DrawEllipse(Pens.Black, r)
        End Sub
    End Class
End Namespace
