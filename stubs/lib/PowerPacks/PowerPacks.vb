' Stand-in for the Microsoft.VisualBasic.PowerPacks library (line shapes of the results form frmRslt).
' Only what the designers use: Shape, LineShape (Name, X1, Y1, X2, Y2) and ShapeContainer,
' a control placed in a panel that paints its lines with the parent's background.
Namespace Global.Microsoft.VisualBasic.PowerPacks

    Public MustInherit Class Shape
        Inherits System.ComponentModel.Component

        Public Property Name As String = ""

        Friend MustOverride Sub Draw(g As System.Drawing.Graphics)
    End Class

    Public Class LineShape
        Inherits Shape

        Public Property X1 As Integer
        Public Property Y1 As Integer
        Public Property X2 As Integer
        Public Property Y2 As Integer

        Friend Overrides Sub Draw(g As System.Drawing.Graphics)
            ' This stub always draws a one-pixel solid black line, while the library's LineShape
            ' draws with its own BorderColor, BorderWidth and BorderStyle.
            g.DrawLine(System.Drawing.Pens.Black, X1, Y1, X2, Y2)
        End Sub
    End Class

    Public Class ShapeCollection
        Private ReadOnly mOwner As ShapeContainer
        Private ReadOnly mList As New System.Collections.Generic.List(Of Shape)

        Friend Sub New(owner As ShapeContainer)
            mOwner = owner
        End Sub

        Public Sub AddRange(shapes As Shape())
            mList.AddRange(shapes)
            mOwner.Invalidate()
        End Sub

        Friend ReadOnly Property Items As System.Collections.Generic.List(Of Shape)
            Get
                Return mList
            End Get
        End Property
    End Class

    Public Class ShapeContainer
        Inherits System.Windows.Forms.UserControl

        Private ReadOnly mShapes As ShapeCollection

        Public Sub New()
            mShapes = New ShapeCollection(Me)
            Me.SetStyle(System.Windows.Forms.ControlStyles.SupportsTransparentBackColor, True)
            Me.BackColor = System.Drawing.Color.Transparent
        End Sub

        Public ReadOnly Property Shapes As ShapeCollection
            Get
                Return mShapes
            End Get
        End Property

        Protected Overrides Sub OnPaint(e As System.Windows.Forms.PaintEventArgs)
            MyBase.OnPaint(e)
            For Each s As Shape In mShapes.Items
                s.Draw(e.Graphics)
            Next
        End Sub
    End Class

End Namespace
