' Stand-in for the Infragistics NetAdvantage Windows Forms library (namespace Infragistics.Win):
' appearances, font data, hit-test elements and the shared enums. Appearances hold their values;
' the controls of this stand-in paint their back and fore colour and font size, and repaint when
' those change.

Namespace Infragistics.Win

    Public Enum Alpha
        [Default]
        Opaque
        Transparent
        UseAlphaLevel
    End Enum

    Public Enum AutoCompleteMode
        [Default]
        None
        Append
    End Enum

    Public Enum DefaultableBoolean
        [Default]
        [True]
        [False]
    End Enum

    Public Enum GradientAlignment
        [Default]
        Element
    End Enum

    Public Enum GradientStyle
        [Default]
        None
        Vertical
        Horizontal
        Rectangular
        ForwardDiagonal
    End Enum

    Public Enum UIElementBorderStyle
        [Default]
        None
        Solid
        Dotted
    End Enum

    Public Enum UIElementButtonStyle
        [Default]
    End Enum

    ''' <summary>Font settings of an appearance; a size of 0 leaves the control's own font.</summary>
    Public Class FontData
        Friend Event Changed As EventHandler

        Private nameValue As String
        Private sizeValue As Single
        Private boldValue As String

        Public Property Name() As String
            Get
                Return nameValue
            End Get
            Set(ByVal value As String)
                nameValue = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property SizeInPoints() As Single
            Get
                Return sizeValue
            End Get
            Set(ByVal value As Single)
                sizeValue = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property BoldAsString() As String
            Get
                Return boldValue
            End Get
            Set(ByVal value As String)
                boldValue = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property ItalicAsString() As String

        ''' <summary>The given font with this size, name and weight where they are set.</summary>
        Friend Function Apply(ByVal font As Font) As Font
            Dim family As String = If(String.IsNullOrEmpty(nameValue), font.FontFamily.Name, nameValue)
            Dim size As Single = If(sizeValue > 0, sizeValue, font.SizeInPoints)
            Dim style As FontStyle = font.Style
            If boldValue = "True" Then style = style Or FontStyle.Bold
            If boldValue = "False" Then style = style And Not FontStyle.Bold
            If family = font.FontFamily.Name AndAlso size = font.SizeInPoints AndAlso style = font.Style Then Return font
            Return New Font(family, size, style, GraphicsUnit.Point)
        End Function
    End Class

    Public Class Appearance
        ''' <summary>Raised when a value that is painted changes.</summary>
        Friend Event Changed As EventHandler

        Private backColorValue As Color = Color.Empty
        Private foreColorValue As Color = Color.Empty
        Private WithEvents fontDataValue As New FontData

        Public Property BackColor() As Color
            Get
                Return backColorValue
            End Get
            Set(ByVal value As Color)
                backColorValue = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property ForeColor() As Color
            Get
                Return foreColorValue
            End Get
            Set(ByVal value As Color)
                foreColorValue = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public ReadOnly Property FontData() As FontData
            Get
                Return fontDataValue
            End Get
        End Property

        Private Sub fontDataValue_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles fontDataValue.Changed
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Private backColor2Value As Color = Color.Empty

        ''' <summary>The second colour of a gradient (BackGradientStyle) from BackColor.</summary>
        Public Property BackColor2() As Color
            Get
                Return backColor2Value
            End Get
            Set(ByVal value As Color)
                backColor2Value = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property AlphaLevel() As Short
        Public Property BackColorAlpha() As Alpha
        Public Property BackGradientAlignment() As GradientAlignment
        Public Property BackGradientStyle() As GradientStyle
        Public Property BorderAlpha() As Alpha
        Public Property BorderColor() As Color
        Public Property TextHAlignAsString() As String = "Left"
        Public Property TextVAlignAsString() As String = "Top"
        Public Property ThemedElementAlpha() As Alpha
    End Class

    ''' <summary>
    ''' What lies at a point of a control; GetContext gives the object of the asked type there, or
    ''' Nothing over blank space.
    ''' </summary>
    Public Class UIElement
        Private ReadOnly context As Object
        Private ReadOnly hitTest As Func(Of Point, Object)

        Friend Sub New(ByVal context As Object, Optional ByVal hitTest As Func(Of Point, Object) = Nothing)
            Me.context = context
            Me.hitTest = hitTest
        End Sub

        ''' <summary>What lies at a point of the control (client coordinates).</summary>
        Public Function ElementFromPoint(ByVal point As Point) As UIElement
            Return New UIElement(If(hitTest Is Nothing, Nothing, hitTest(point)), hitTest)
        End Function

        Public Function GetContext(ByVal type As Type, ByVal checkParentElementContexts As Boolean) As Object
            If context IsNot Nothing AndAlso type.IsInstanceOfType(context) Then Return context
            Return Nothing
        End Function
    End Class

    ''' <summary>Keeps an appearance slot: raises the owner's change when the appearance held changes.</summary>
    Friend Class AppearanceSlot
        Private ReadOnly onChange As Action
        Private current As Appearance

        Public Sub New(ByVal onChange As Action)
            Me.onChange = onChange
            Value = New Appearance
        End Sub

        Public Property Value() As Appearance
            Get
                Return current
            End Get
            Set(ByVal v As Appearance)
                If current IsNot Nothing Then RemoveHandler current.Changed, AddressOf Notify
                current = If(v, New Appearance)
                AddHandler current.Changed, AddressOf Notify
                onChange()
            End Set
        End Property

        Private Sub Notify(ByVal sender As Object, ByVal e As EventArgs)
            onChange()
        End Sub
    End Class

End Namespace
