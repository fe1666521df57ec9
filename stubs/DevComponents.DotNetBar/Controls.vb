' Stand-in for DevComponents DotNetBar controls (forms, labels, buttons, panels, text/check/combo boxes): called members only.
Namespace DevComponents.DotNetBar

    Public Class OfficeForm
        Inherits Form
        ''' <summary>
        ''' Stored only: this stub draws an ordinary form frame, while the library's OfficeForm uses
        ''' this flag to turn its glass frame on or off.
        ''' </summary>
        Public Property EnableGlass As Boolean = True
    End Class

    Public Class RibbonForm
        Inherits Form
        Public Property EnableGlass As Boolean = True
    End Class

    Public Class LabelX
        Inherits Label
        Public Sub New()
            TextAlign = ContentAlignment.MiddleLeft
            BackColor = Color.Transparent
        End Sub
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        ''' <summary>
        ''' Symbol and SymbolSize are kept but never drawn here, while the library's LabelX renders
        ''' the symbol beside its text.
        ''' </summary>
        Public Property Symbol As String
        Public Property SymbolSize As Single
        Public Property TextAlignment As StringAlignment
            Get
                Return CType(Array.IndexOf({ContentAlignment.MiddleLeft, ContentAlignment.MiddleCenter, ContentAlignment.MiddleRight}, TextAlign), StringAlignment)
            End Get
            Set(value As StringAlignment)
                TextAlign = {ContentAlignment.MiddleLeft, ContentAlignment.MiddleCenter, ContentAlignment.MiddleRight}(value)
            End Set
        End Property
    End Class

    Public Class ButtonX
        Inherits Button
        Public Property Style As eDotNetBarStyle
        ''' <summary>
        ''' Symbol is kept but never drawn here, unlike the library's ButtonX, which paints the
        ''' symbol in SymbolColor as the button's image.
        ''' </summary>
        Public Property Symbol As String
        Public Property SymbolSize As Single
        Public Property SymbolColor As Color
        Public Property ColorTable As eButtonColor
        Public Property ImagePosition As eImagePosition
            Get
                Return If(TextImageRelation = TextImageRelation.ImageAboveText, eImagePosition.Top, eImagePosition.Left)
            End Get
            Set(value As eImagePosition)
                TextImageRelation = If(value = eImagePosition.Top, TextImageRelation.ImageAboveText, TextImageRelation.ImageBeforeText)
            End Set
        End Property
        Public Property TextColor As Color
            Get
                Return ForeColor
            End Get
            Set(value As Color)
                If Not value.IsEmpty Then ForeColor = value
            End Set
        End Property
    End Class

    ''' <summary>Panel painting Style.BackColor1 (when set) and its Text with Style.Font/ForeColor/Alignment.</summary>
    Public Class PanelEx
        Inherits Panel
        Public ReadOnly Property Style As New ItemStyle
        Public Property CanvasColor As Color
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public Property DisabledBackColor As Color

        Protected Overrides Sub OnPaintBackground(e As PaintEventArgs)
            MyBase.OnPaintBackground(e)
            If Not Style.BackColor1.Color.IsEmpty Then
                Using b As New SolidBrush(Style.BackColor1.Color)
                    e.Graphics.FillRectangle(b, ClientRectangle)
                End Using
            End If
            If Style.Border <> eBorderType.None Then ControlPaint.DrawBorder(e.Graphics, ClientRectangle, If(Style.BorderColor.Color.IsEmpty, SystemColors.ControlDark, Style.BorderColor.Color), ButtonBorderStyle.Solid)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If String.IsNullOrEmpty(Text) Then Return
            Dim f = TextFormatFlags.VerticalCenter Or TextFormatFlags.WordBreak Or
                If(Style.Alignment = StringAlignment.Center, TextFormatFlags.HorizontalCenter, If(Style.Alignment = StringAlignment.Far, TextFormatFlags.Right, TextFormatFlags.Left))
            TextRenderer.DrawText(e.Graphics, Text, If(Style.Font, Font), ClientRectangle, If(Style.ForeColor.Color.IsEmpty, ForeColor, Style.ForeColor.Color), f)
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e) : Invalidate()
        End Sub
    End Class

    Public Class ItemPanel
        Inherits Panel
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property ContainerControlProcessDialogKey As Boolean
        Public Property DragDropSupport As Boolean
        Public Property LayoutOrientation As eOrientation
        Public Property LicenseKey As String
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Controls

    Public Class TextBoxX
        Inherits TextBox
        Public ReadOnly Property Border As New ElementStyle
        Public Property PreventEnterBeep As Boolean
        Public Property DisabledBackColor As Color
    End Class

    Public Class RichTextBoxEx
        Inherits RichTextBox
        Public ReadOnly Property BackgroundStyle As New ElementStyle
    End Class

    ''' <summary>Owner-drawn combo box (the designers set DrawMode) that draws its item text itself.</summary>
    Public Class ComboBoxEx
        Inherits ComboBox
        Public Property Style As eDotNetBarStyle
        Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
            e.DrawBackground()
            If e.Index >= 0 Then TextRenderer.DrawText(e.Graphics, GetItemText(Items(e.Index)), e.Font, e.Bounds, e.ForeColor, TextFormatFlags.Left Or TextFormatFlags.VerticalCenter)
            e.DrawFocusRectangle()
            MyBase.OnDrawItem(e)
        End Sub
    End Class

    ''' <summary>Check box raising CheckValueChanged; with the RadioButton style checking one unchecks its radio siblings.</summary>
    Public Class CheckBoxX
        Inherits CheckBox
        Private _boxStyle As eCheckBoxStyle
        Public Event CheckValueChanged As EventHandler
        Public Sub New()
            BackColor = Color.Transparent
        End Sub
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property Style As eDotNetBarStyle
        Public Property CheckSignSize As Size
        Public Property CheckBoxStyle As eCheckBoxStyle
            Get
                Return _boxStyle
            End Get
            Set(value As eCheckBoxStyle)
                _boxStyle = value : AutoCheck = value <> eCheckBoxStyle.RadioButton
            End Set
        End Property
        ''' <summary>
        ''' The checked and unchecked values are fixed at "Y" and "N" here, and the setter also
        ''' accepts True. The library reads these values from CheckValueChecked and
        ''' CheckValueUnchecked, which only default to "Y" and "N".
        ''' </summary>
        Public Property CheckValue As Object
            Get
                Return If(Checked, "Y", "N")
            End Get
            Set(value As Object)
                Checked = "Y".Equals(value) OrElse True.Equals(value)
            End Set
        End Property
        Public Property TextColor As Color
            Get
                Return ForeColor
            End Get
            Set(value As Color)
                If Not value.IsEmpty Then ForeColor = value
            End Set
        End Property

        Protected Overrides Sub OnClick(e As EventArgs)
            If _boxStyle = eCheckBoxStyle.RadioButton AndAlso Not Checked Then Checked = True
            MyBase.OnClick(e)
        End Sub

        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            If Checked AndAlso _boxStyle = eCheckBoxStyle.RadioButton AndAlso Parent IsNot Nothing Then
                For Each c In Parent.Controls.OfType(Of CheckBoxX)()
                    If c IsNot Me AndAlso c._boxStyle = eCheckBoxStyle.RadioButton Then c.Checked = False
                Next
            End If
            MyBase.OnCheckedChanged(e)
            RaiseEvent CheckValueChanged(Me, e)
        End Sub
    End Class

    Public Class GroupPanel
        Inherits GroupBox
        Public ReadOnly Property Style As New ElementStyle
        Public ReadOnly Property StyleMouseDown As New ElementStyle
        Public ReadOnly Property StyleMouseOver As New ElementStyle
        Public Property CanvasColor As Color
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public Property DisabledBackColor As Color
    End Class

End Namespace
