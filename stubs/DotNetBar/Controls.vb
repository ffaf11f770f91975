' Stand-in for the DevComponents DotNetBar library, written from the program's callers: plain controls on their Windows Forms bases.
Namespace DevComponents.DotNetBar
    Public Class ButtonX
        Inherits Button
        Public Property ColorTable As eButtonColor
        Public Property Style As eDotNetBarStyle
    End Class

    Public Class LabelX
        Inherits Label
        Public ReadOnly Property BackgroundStyle As New ElementStyle
    End Class
End Namespace

Namespace DevComponents.DotNetBar.Controls
    ''' <summary>A check box, or a radio button when CheckBoxStyle says so: checking it unchecks the radio boxes beside it.</summary>
    Public Class CheckBoxX
        Inherits CheckBox
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property CheckValue As Object
        Public Property Style As eDotNetBarStyle

        Private mCheckBoxStyle As eCheckBoxStyle

        Public Property CheckBoxStyle As eCheckBoxStyle
            Get
                Return mCheckBoxStyle
            End Get
            Set(value As eCheckBoxStyle)
                mCheckBoxStyle = value
                AutoCheck = value <> eCheckBoxStyle.RadioButton
            End Set
        End Property

        ''' <summary>A radio-style box gets a round glyph over the square one.</summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If mCheckBoxStyle <> eCheckBoxStyle.RadioButton Then Return
            Dim back = If(BackColor.A < 255 AndAlso Parent IsNot Nothing, Parent.BackColor, BackColor)
            Using b As New SolidBrush(back)
                e.Graphics.FillRectangle(b, 0, (Height - 17) \ 2, 17, 17)
            End Using
            RadioButtonRenderer.DrawRadioButton(e.Graphics, New Point(1, (Height - 13) \ 2), If(Checked, VisualStyles.RadioButtonState.CheckedNormal, VisualStyles.RadioButtonState.UncheckedNormal))
        End Sub

        Protected Overrides Sub OnClick(e As EventArgs)
            If CheckBoxStyle = eCheckBoxStyle.RadioButton Then Checked = True
            MyBase.OnClick(e)
        End Sub

        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            If Checked AndAlso CheckBoxStyle = eCheckBoxStyle.RadioButton AndAlso Parent IsNot Nothing Then
                For Each c In Parent.Controls.OfType(Of CheckBoxX)()
                    If c IsNot Me AndAlso c.CheckBoxStyle = eCheckBoxStyle.RadioButton Then c.Checked = False
                Next
            End If
            MyBase.OnCheckedChanged(e)
        End Sub
    End Class

    Public Class TextBoxX
        Inherits TextBox
        Public ReadOnly Property Border As New ElementStyle
    End Class

    Public Class ComboBoxEx
        Inherits ComboBox
        Public Property Style As eDotNetBarStyle

        ''' <summary>The library draws owner-drawn rows itself (Mono leaves them to OnDrawItem): each row shows its item's text.</summary>
        Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
            e.DrawBackground()
            If e.Index >= 0 Then TextRenderer.DrawText(e.Graphics, GetItemText(Items(e.Index)), e.Font, e.Bounds, e.ForeColor, TextFormatFlags.VerticalCenter)
            e.DrawFocusRectangle()
            MyBase.OnDrawItem(e)
        End Sub
    End Class

    ''' <summary>A track bar; ValueChanging comes before each change (while Value is still the old one) and may cancel it.</summary>
    Public Class Slider
        Inherits Control
        Private ReadOnly mBar As New TrackBar With {.Dock = DockStyle.Fill, .TickStyle = TickStyle.None, .AutoSize = False}
        Private mValue As Integer
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property Style As eDotNetBarStyle
        Public Event ValueChanged As EventHandler
        Public Event ValueChanging(sender As Object, e As CancelIntValueEventArgs)

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            Controls.Add(mBar)
            AddHandler mBar.ValueChanged, Sub() Value = mBar.Value
        End Sub

        Public Property Value As Integer
            Get
                Return mValue
            End Get
            Set(value As Integer)
                value = Math.Max(mBar.Minimum, Math.Min(mBar.Maximum, value))
                If value = mValue Then Return
                Dim e As New CancelIntValueEventArgs(value)
                RaiseEvent ValueChanging(Me, e)
                If e.Cancel Then
                    mBar.Value = mValue
                    Return
                End If
                mValue = value
                mBar.Value = value
                RaiseEvent ValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property Maximum As Integer
            Get
                Return mBar.Maximum
            End Get
            Set(value As Integer)
                mBar.Maximum = value
                If mValue > value Then Me.Value = value
            End Set
        End Property
    End Class

    Public Class DataGridViewX
        Inherits DataGridView
    End Class

    ''' <summary>A column of whole numbers kept within MinValue and MaxValue.</summary>
    Public Class DataGridViewIntegerInputColumn
        Inherits DataGridViewTextBoxColumn
        Public Sub New()
            CellTemplate = New IntegerCell
            ValueType = GetType(Integer)
        End Sub
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property InputHorizontalAlignment As Editors.eHorizontalAlignment
        Public Property MinValue As Integer = Integer.MinValue
        Public Property MaxValue As Integer = Integer.MaxValue
        Public Property ShowUpDown As Boolean

        Private Class IntegerCell
            Inherits DataGridViewTextBoxCell
            Public Overrides Function ParseFormattedValue(formattedValue As Object, cellStyle As DataGridViewCellStyle, formattedValueTypeConverter As TypeConverter, valueTypeConverter As TypeConverter) As Object
                Dim v = MyBase.ParseFormattedValue(formattedValue, cellStyle, formattedValueTypeConverter, valueTypeConverter)
                Dim c = TryCast(OwningColumn, DataGridViewIntegerInputColumn)
                If c Is Nothing OrElse Not TypeOf v Is Integer Then Return v
                Return Math.Max(c.MinValue, Math.Min(c.MaxValue, CInt(v)))
            End Function
        End Class
    End Class

    Public Class DataGridViewLabelXColumn
        Inherits DataGridViewTextBoxColumn
    End Class
End Namespace

Namespace DevComponents.Editors
    ''' <summary>Settings of an input's free-text button; kept only.</summary>
    Public Class InputButtonSettings
        Public Property Shortcut As DotNetBar.eShortcut
        Public Property Visible As Boolean
    End Class

    ''' <summary>An Integer input; values outside MinValue..MaxValue are clamped.</summary>
    Public Class IntegerInput
        Inherits NumericUpDown
        Public Sub New()
            Minimum = Integer.MinValue
            Maximum = Integer.MaxValue
        End Sub

        Public ReadOnly Property BackgroundStyle As New DotNetBar.ElementStyle
        Public ReadOnly Property ButtonFreeText As New InputButtonSettings
        Public Property ShowUpDown As Boolean

        Public Shadows Property Value As Integer
            Get
                Return CInt(MyBase.Value)
            End Get
            Set(value As Integer)
                MyBase.Value = Math.Max(Minimum, Math.Min(Maximum, value))
            End Set
        End Property

        Public Property MinValue As Integer
            Get
                Return CInt(Minimum)
            End Get
            Set(value As Integer)
                Minimum = value
            End Set
        End Property

        Public Property MaxValue As Integer
            Get
                Return CInt(Maximum)
            End Get
            Set(value As Integer)
                Maximum = value
            End Set
        End Property
    End Class

    ''' <summary>An IPv4 address input; Value is the dotted address, or Nothing while the text is not one.</summary>
    Public Class IpAddressInput
        Inherits TextBox
        Implements ISupportInitialize
        Public ReadOnly Property BackgroundStyle As New DotNetBar.ElementStyle
        Public ReadOnly Property ButtonFreeText As New InputButtonSettings
        Public Property AutoOverwrite As Boolean
        Public Property Style As DotNetBar.eDotNetBarStyle

        Public Property Value As String
            Get
                Dim parts = Text.Trim().Split("."c)
                Dim b As Byte
                If parts.Length <> 4 OrElse Not parts.All(Function(p) Byte.TryParse(p, b)) Then Return Nothing
                Return String.Join(".", parts.Select(Function(p) Byte.Parse(p).ToString()))
            End Get
            Set(value As String)
                Text = If(value, "")
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>An entry of a combo box, shown by its Text.</summary>
    Public Class ComboItem
        Inherits Component
        Public Property Text As String
        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class
End Namespace
