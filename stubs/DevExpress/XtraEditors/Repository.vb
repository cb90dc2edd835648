' Stands in for DevExpress.XtraEditors.Repository: the editor settings ("Properties") shared by editors and grid columns.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize

        Public Property Name As String
        Public Property AutoHeight As Boolean = True
        ''' <summary>Raised when a setting that changes what the editor shows is set.</summary>
        Friend Event Changed As EventHandler

        Friend Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        ''' <summary>
        ''' Empty in this stub, so setters still raise Changed while the item is being initialized;
        ''' DevExpress's RepositoryItem holds back change notifications between BeginInit and
        ''' EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            OnChanged()
        End Sub
    End Class

    ''' <summary>MaskSettings.Set(name, value): kept, not applied.</summary>
    Public Class MaskSettings
        Private ReadOnly _values As New Dictionary(Of String, Object)
        Public Sub [Set](name As String, value As Object)
            _values(name) = value
        End Sub
        Public Function [Get](name As String) As Object
            Dim v As Object = Nothing
            _values.TryGetValue(name, v)
            Return v
        End Function
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem
        Public ReadOnly Property MaskSettings As New MaskSettings
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property EditFormat As New FormatInfo
        Public Property UseMaskAsDisplayFormat As Boolean
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit
        Public ReadOnly Property Buttons As New EditorButtonCollection
    End Class

    Public Class RepositoryItemSpinEdit
        Inherits RepositoryItemButtonEdit
    End Class

    Public Class RepositoryItemTimeEdit
        Inherits RepositoryItemButtonEdit
    End Class

    Public Class RepositoryItemDateEdit
        Inherits RepositoryItemButtonEdit
        Public ReadOnly Property CalendarTimeProperties As New RepositoryItemTimeEdit
        Public Property CalendarTimeEditing As DefaultBoolean = DefaultBoolean.Default
        Public Property ShowToday As Boolean = True
        Public Property VistaCalendarViewStyle As VistaCalendarViewStyle
    End Class

    Public Class CheckBoxOptions
        Public Property Style As CheckBoxStyle
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem
        Private _caption As String = ""
        Public ReadOnly Property CheckBoxOptions As New CheckBoxOptions
        Public Property GlyphAlignment As HorzAlignment
        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = value : OnChanged()
            End Set
        End Property
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItemButtonEdit
        Public ReadOnly Property Items As New ComboBoxItemCollection(Me)
    End Class

    Public Class RepositoryItemRadioGroup
        Inherits RepositoryItem
        Public ReadOnly Property Items As New RadioGroupItemCollection(Me)
        Public Property BorderStyle As BorderStyles
    End Class

    ''' <summary>A list of rows (DataSource) shown by DisplayMember and keyed by ValueMember.</summary>
    Public Class RepositoryItemLookUpEdit
        Inherits RepositoryItemButtonEdit
        Private _source As Object
        ''' <summary>
        ''' NullText starts with no text in this stub, whereas DevExpress's lookup editor shows
        ''' "[EditValue is null]" for a null value by default.
        ''' </summary>
        Private _value As String = "", _display As String = "", _null As String = ""
        Public ReadOnly Property Columns As New RangeCollection(Of LookUpColumnInfo)

        Public Property DataSource As Object
            Get
                Return _source
            End Get
            Set(v As Object)
                _source = v : OnChanged()
            End Set
        End Property

        Public Property ValueMember As String
            Get
                Return _value
            End Get
            Set(v As String)
                _value = v : OnChanged()
            End Set
        End Property

        Public Property DisplayMember As String
            Get
                Return _display
            End Get
            Set(v As String)
                _display = v : OnChanged()
            End Set
        End Property

        Public Property NullText As String
            Get
                Return _null
            End Get
            Set(v As String)
                _null = v : OnChanged()
            End Set
        End Property

        ''' <summary>The rows of DataSource (a DataTable, DataView or IListSource over one), or Nothing.</summary>
        Public Function GetRows() As DataView
            Dim s = _source
            If TypeOf s Is IListSource Then s = DirectCast(s, IListSource).GetList()
            If TypeOf s Is DataTable Then Return DirectCast(s, DataTable).DefaultView
            Return TryCast(s, DataView)
        End Function

        ''' <summary>The row whose ValueMember equals key (numbers compared by value), or Nothing.</summary>
        Public Function GetDataSourceRowByKeyValue(key As Object) As DataRowView
            Dim rows = GetRows()
            If rows Is Nothing OrElse key Is Nothing OrElse IsDBNull(key) OrElse Not rows.Table.Columns.Contains(_value) Then Return Nothing
            For Each r As DataRowView In rows
                If SameValue(r(_value), key) Then Return r
            Next
            Return Nothing
        End Function

        ''' <summary>DisplayMember of the row keyed by key, or Nothing when no row has it.</summary>
        Public Function GetDisplayValueByKeyValue(key As Object) As Object
            Dim r = GetDataSourceRowByKeyValue(key)
            If r Is Nothing OrElse Not r.DataView.Table.Columns.Contains(_display) Then Return Nothing
            Return r(_display)
        End Function

        Friend Shared Function SameValue(a As Object, b As Object) As Boolean
            If a Is Nothing OrElse IsDBNull(a) Then Return b Is Nothing OrElse IsDBNull(b)
            If b Is Nothing OrElse IsDBNull(b) Then Return False
            If IsNumeric(a) AndAlso IsNumeric(b) AndAlso Not TypeOf a Is String AndAlso Not TypeOf b Is String Then Return CDec(a) = CDec(b)
            Return a.Equals(b) OrElse String.Equals(a.ToString(), b.ToString())
        End Function
    End Class
End Namespace
