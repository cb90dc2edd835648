' Stands in for DevExpress.Utils / DevExpress.Data / DevExpress.LookAndFeel: shared enums, formats and appearances.
Namespace DevExpress.Utils
    Public Enum DefaultBoolean
        [True]
        [False]
        [Default]
    End Enum

    Public Enum FormatType
        None
        Numeric
        DateTime
        Custom
    End Enum

    Public Enum HorzAlignment
        [Default]
        Near
        Center
        Far
    End Enum

    Public Enum ToolTipAnchor
        [Default]
    End Enum

    ''' <summary>A list the designers fill with AddRange.</summary>
    Public Class RangeCollection(Of T)
        Inherits ObjectModel.Collection(Of T)
        Public Sub AddRange(items As T())
            For Each i In items : Add(i) : Next
        End Sub
    End Class

    Public Class KeyShortcut
        Public ReadOnly Property Key As Keys
        Public Sub New(key As Keys)
            Me.Key = key
        End Sub
    End Class

    ''' <summary>DisplayFormat / EditFormat: FormatString applied with String.Format or ToString(format).</summary>
    Public Class FormatInfo
        Public Property FormatType As FormatType
        Public Property FormatString As String = ""

        Public Function GetDisplayText(value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            If FormatType = FormatType.None OrElse FormatString = "" Then Return value.ToString()
            If FormatString.Contains("{") Then Return String.Format(FormatString, value)
            Dim f = TryCast(value, IFormattable)
            Return If(f Is Nothing, value.ToString(), f.ToString(FormatString, Nothing))
        End Function
    End Class

    Public Class AppearanceOptions
        Public Property UseBackColor As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseFont As Boolean
    End Class

    ''' <summary>Colours and font; setting one also sets its Options.UseXxx, as DevExpress does.</summary>
    Public Class AppearanceObject
        Private _back, _fore As Color
        Private _font As Font
        Public ReadOnly Property Options As New AppearanceOptions

        Public Property BackColor As Color
            Get
                Return _back
            End Get
            Set(value As Color)
                _back = value : Options.UseBackColor = Not value.IsEmpty
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return _fore
            End Get
            Set(value As Color)
                _fore = value : Options.UseForeColor = Not value.IsEmpty
            End Set
        End Property

        Public Property Font As Font
            Get
                Return _font
            End Get
            Set(value As Font)
                _font = value : Options.UseFont = value IsNot Nothing
            End Set
        End Property
    End Class

    Public Class SerializableAppearanceObject
        Inherits AppearanceObject
    End Class
End Namespace

Namespace DevExpress.Data
    Public Enum ColumnSortOrder
        None
        Ascending
        Descending
    End Enum
End Namespace

Namespace DevExpress.Data.Mask
    Public Class SimpleMaskManager
    End Class
End Namespace

Namespace DevExpress.LookAndFeel
    Public Class DXSkinColors
        Public Class FillColors
            Public Shared ReadOnly Property Danger As Color = Color.FromArgb(235, 60, 60)
        End Class
    End Class
End Namespace
