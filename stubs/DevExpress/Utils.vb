' Stand-in for DevExpress: the Utils, Data and LookAndFeel types the program and the other
' stand-in files use (alignments, formats, appearances, summary kinds, look and feel).

Namespace DevExpress.Utils

    Public Enum HorzAlignment
        [Default]
        Near
        Center
        Far
    End Enum

    Public Enum VertAlignment
        [Default]
        Top
        Center
        Bottom
    End Enum

    Public Enum DefaultBoolean
        [True]
        [False]
        [Default]
    End Enum

    Public Enum FormatType
        None
        Numeric
        DateTime
    End Enum

    ''' <summary>
    ''' A display format: FormatString is either a composite format ("{0:n2} %") or a plain
    ''' format for ToString ("dd.MM.yy").
    ''' </summary>
    Public Class FormatInfo
        Public Property FormatString As String = ""
        Public Property FormatType As FormatType = FormatType.None

        ''' <summary>
        ''' The value as text: through String.Format when FormatString holds "{0", through the
        ''' value's ToString(format) when it is a plain format, else the value's own text.
        ''' </summary>
        Public Function GetDisplayText(ByVal value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            If FormatString Is Nothing OrElse FormatString = "" OrElse FormatType = FormatType.None Then Return value.ToString
            If FormatString.Contains("{0") Then Return String.Format(FormatString, value)
            If TypeOf value Is IFormattable Then Return CType(value, IFormattable).ToString(FormatString, Nothing)
            Return value.ToString
        End Function
    End Class

    Public Class TextOptions
        Public Property HAlignment As HorzAlignment = HorzAlignment.Default
        Public Property VAlignment As VertAlignment = VertAlignment.Default
    End Class

    Public Class AppearanceOptions
        Public Property UseBackColor As Boolean
        Public Property UseBorderColor As Boolean
        Public Property UseFont As Boolean
        Public Property UseTextOptions As Boolean
    End Class

    ''' <summary>Colours, font and alignment of a control or of a part of a grid.</summary>
    Public Class AppearanceObject
        Public Property BackColor As Color = Color.Empty
        Public Property BackColor2 As Color = Color.Empty
        Public Property ForeColor As Color = Color.Empty
        Public Property BorderColor As Color = Color.Empty
        Public Property Font As Font
        Public Property GradientMode As Drawing2D.LinearGradientMode
        Public ReadOnly Property TextOptions As New TextOptions
        Public ReadOnly Property Options As New AppearanceOptions

    End Class

End Namespace

Namespace DevExpress.Data

    Public Enum SummaryItemType
        None
        Sum
        Count
    End Enum

End Namespace

Namespace DevExpress.LookAndFeel

    ''' <summary>Look and feel settings; kept, not drawn.</summary>
    Public Class UserLookAndFeel
        Public Shared ReadOnly Property [Default] As New UserLookAndFeel
        Public Property UseDefaultLookAndFeel As Boolean = True
    End Class

End Namespace
