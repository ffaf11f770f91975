' Stand-in for the DevComponents DotNetBar library, written from the program's callers: style holders that keep their values.
Imports System.Drawing.Drawing2D

Namespace DevComponents.DotNetBar
    ''' <summary>Visual style of an element; the stand-in keeps the values and draws nothing with most of them.</summary>
    Public Class ElementStyle
        Inherits Component
        Public Property Name As String
        Public Property [Class] As String = ""
        Public Property Description As String
        Public Property CornerType As eCornerType
        Public Property CornerDiameter As Integer
        Public Property BackColor As Color = Color.Empty
        Public Property BackColor2 As Color = Color.Empty
        Public Property BackColorGradientAngle As Integer
        Public Property TextColor As Color = Color.Empty
        Public Property BorderColor As Color = Color.Empty
        Public Property BorderLeft As eStyleBorderType
        Public Property BorderRight As eStyleBorderType
        Public Property BorderTop As eStyleBorderType
        Public Property BorderBottom As eStyleBorderType
        Public Property BorderLeftWidth As Integer
        Public Property BorderRightWidth As Integer
        Public Property BorderTopWidth As Integer
        Public Property BorderBottomWidth As Integer
        Public Property PaddingLeft As Integer
        Public Property PaddingRight As Integer
        Public Property PaddingTop As Integer
        Public Property PaddingBottom As Integer
    End Class

    ''' <summary>A colour given directly or as a part of the colour scheme.</summary>
    Public Class ItemStyleColor
        Public Property Color As Color = Color.Empty
        Public Property ColorSchemePart As eColorSchemePart

        ''' <summary>The colour to paint with: the direct colour, else a fixed light-blue scheme colour.</summary>
        Friend Function Resolve(fallback As Color) As Color
            If Not Color.IsEmpty Then Return Color
            Select Case ColorSchemePart
                Case eColorSchemePart.BarBackground, eColorSchemePart.PanelBackground : Return Color.FromArgb(227, 239, 255)
                Case eColorSchemePart.PanelBackground2 : Return Color.FromArgb(175, 210, 255)
                Case eColorSchemePart.PanelBorder, eColorSchemePart.BarDockedBorder : Return Color.FromArgb(101, 147, 207)
                Case eColorSchemePart.ItemText, eColorSchemePart.PanelText : Return Color.FromArgb(21, 66, 139)
            End Select
            Return fallback
        End Function
    End Class

    ''' <summary>Style of a panel or of a title: colours, border and text alignment.</summary>
    Public Class ItemStyle
        Public ReadOnly Property BackColor1 As New ItemStyleColor
        Public ReadOnly Property BackColor2 As New ItemStyleColor
        Public ReadOnly Property BorderColor As New ItemStyleColor
        Public ReadOnly Property ForeColor As New ItemStyleColor
        Public Property Border As eBorderType
        Public Property BorderSide As eBorderSide = eBorderSide.Left Or eBorderSide.Right Or eBorderSide.Top Or eBorderSide.Bottom
        Public Property GradientAngle As Integer
        Public Property Alignment As StringAlignment
        Public Property MarginLeft As Integer

        ''' <summary>Fills r with the gradient, draws the border sides and the text.</summary>
        Friend Sub Paint(g As Graphics, r As Rectangle, text As String, font As Font, back As Color, fore As Color)
            If r.Width <= 0 OrElse r.Height <= 0 Then Return
            Dim c1 = BackColor1.Resolve(back), c2 = BackColor2.Resolve(c1)
            Using br As New LinearGradientBrush(r, c1, c2, GradientAngle)
                g.FillRectangle(br, r)
            End Using
            If Border <> eBorderType.None Then
                Using p As New Pen(BorderColor.Resolve(Color.Gray))
                    If (BorderSide And eBorderSide.Left) <> 0 Then g.DrawLine(p, r.Left, r.Top, r.Left, r.Bottom - 1)
                    If (BorderSide And eBorderSide.Right) <> 0 Then g.DrawLine(p, r.Right - 1, r.Top, r.Right - 1, r.Bottom - 1)
                    If (BorderSide And eBorderSide.Top) <> 0 Then g.DrawLine(p, r.Left, r.Top, r.Right - 1, r.Top)
                    If (BorderSide And eBorderSide.Bottom) <> 0 Then g.DrawLine(p, r.Left, r.Bottom - 1, r.Right - 1, r.Bottom - 1)
                End Using
            End If
            If String.IsNullOrEmpty(text) Then Return
            Using sf As New StringFormat With {.Alignment = Alignment, .LineAlignment = StringAlignment.Center, .Trimming = StringTrimming.EllipsisCharacter}, br As New SolidBrush(ForeColor.Resolve(fore))
                g.DrawString(text, font, br, New RectangleF(r.X + MarginLeft + 2, r.Y, r.Width - MarginLeft - 4, r.Height), sf)
            End Using
        End Sub
    End Class

    ''' <summary>Texts of the ribbon's own menus and dialog; kept only.</summary>
    Public Class RibbonSystemText
        Public Property MaximizeRibbonText As String
        Public Property MinimizeRibbonText As String
        Public Property QatAddItemText As String
        Public Property QatCustomizeMenuLabel As String
        Public Property QatCustomizeText As String
        Public Property QatDialogAddButton As String
        Public Property QatDialogCancelButton As String
        Public Property QatDialogCaption As String
        Public Property QatDialogCategoriesLabel As String
        Public Property QatDialogOkButton As String
        Public Property QatDialogPlacementCheckbox As String
        Public Property QatDialogRemoveButton As String
        Public Property QatPlaceAboveRibbonText As String
        Public Property QatPlaceBelowRibbonText As String
        Public Property QatRemoveItemText As String
    End Class

    ''' <summary>Application-wide style choice; kept only.</summary>
    Public Class StyleManager
        Inherits Component
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        Public Property ManagerStyle As eStyle
        Public Property MetroColorParameters As Metro.ColorTables.MetroColorGeneratorParameters
    End Class
End Namespace

Namespace DevComponents.DotNetBar.Metro.ColorTables
    Public Structure MetroColorGeneratorParameters
        Public CanvasColor As Color
        Public BaseColor As Color
        Public Sub New(canvasColor As Color, baseColor As Color)
            Me.CanvasColor = canvasColor
            Me.BaseColor = baseColor
        End Sub
    End Structure
End Namespace

Namespace DevComponents.DotNetBar.Rendering
    ' The program only imports this namespace.
    Friend Module RenderingNamespace
    End Module
End Namespace

Namespace DevComponents.Editors.DateTimeAdv
    ' The program only imports this namespace.
    Friend Module DateTimeAdvNamespace
    End Module
End Namespace
