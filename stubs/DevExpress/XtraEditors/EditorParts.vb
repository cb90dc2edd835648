' Stands in for DevExpress.XtraEditors.Controls: editor buttons, lookup columns, item collections, event args.
Imports System.Collections.ObjectModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors
    Public Enum VistaCalendarViewStyle
        [Default]
        MonthView
    End Enum
End Namespace

Namespace DevExpress.XtraEditors.Controls
    Public Enum ButtonPredefines
        Combo
        Glyph
    End Enum

    Public Enum CheckBoxStyle
        [Default]
    End Enum

    Public Enum BorderStyles
        [Default]
        NoBorder
    End Enum

    Public Class EditorButtonImageOptions
        Public Property Image As Image
    End Class

    Public Class EditorButton
        Friend Owner As EditorButtonCollection
        Public Property Kind As ButtonPredefines
        Public Property Caption As String = ""
        Public Property Visible As Boolean = True
        Public Property Enabled As Boolean = True
        Public ReadOnly Property ImageOptions As EditorButtonImageOptions

        Public Sub New()
            Me.New(ButtonPredefines.Combo)
        End Sub

        Public Sub New(kind As ButtonPredefines)
            Me.Kind = kind
            ImageOptions = New EditorButtonImageOptions
        End Sub

        Public Sub New(kind As ButtonPredefines, caption As String, width As Integer, enabled As Boolean, visible As Boolean,
                       isLeft As Boolean, imageOptions As EditorButtonImageOptions, shortcut As KeyShortcut,
                       appearance As SerializableAppearanceObject, appearanceHovered As SerializableAppearanceObject,
                       appearancePressed As SerializableAppearanceObject, appearanceDisabled As SerializableAppearanceObject,
                       toolTip As String, tag As Object, superTip As Object, toolTipAnchor As ToolTipAnchor)
            Me.Kind = kind : Me.Caption = caption : Me.Enabled = enabled : Me.Visible = visible
            Me.ImageOptions = If(imageOptions, New EditorButtonImageOptions)
        End Sub

        ''' <summary>Position in the editor's Properties.Buttons.</summary>
        Public ReadOnly Property Index As Integer
            Get
                Return If(Owner Is Nothing, -1, Owner.IndexOf(Me))
            End Get
        End Property
    End Class

    Public Class EditorButtonCollection
        Inherits RangeCollection(Of EditorButton)
        Protected Overrides Sub InsertItem(index As Integer, item As EditorButton)
            item.Owner = Me
            MyBase.InsertItem(index, item)
        End Sub
    End Class

    Public Class ButtonPressedEventArgs
        Inherits EventArgs
        Public ReadOnly Property Button As EditorButton
        Public Sub New(button As EditorButton)
            Me.Button = button
        End Sub
    End Class

    Public Delegate Sub ButtonPressedEventHandler(sender As Object, e As ButtonPressedEventArgs)

    Public Class LookUpColumnInfo
        Public Property FieldName As String
        Public Property Caption As String
        Public Property Width As Integer = 20
        Public Property Visible As Boolean = True

        Public Sub New(fieldName As String, caption As String)
            Me.FieldName = fieldName : Me.Caption = caption
        End Sub

        Public Sub New(fieldName As String, caption As String, width As Integer, formatType As FormatType, formatString As String,
                       visible As Boolean, alignment As HorzAlignment, sortOrder As DevExpress.Data.ColumnSortOrder, allowSort As DefaultBoolean)
            Me.New(fieldName, caption)
            Me.Width = width : Me.Visible = visible
        End Sub
    End Class

    ''' <summary>Base of the item lists: tells its repository item when it changes.</summary>
    Public Class NotifyingCollection(Of T)
        Inherits Collection(Of T)
        Private ReadOnly _owner As RepositoryItem
        Friend Sub New(owner As RepositoryItem)
            _owner = owner
        End Sub
        Public Sub AddRange(items As T())
            For Each i In items : MyBase.InsertItem(Count, i) : Next
            _owner.OnChanged()
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item) : _owner.OnChanged()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index) : _owner.OnChanged()
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems() : _owner.OnChanged()
        End Sub
    End Class

    Public Class ComboBoxItemCollection
        Inherits NotifyingCollection(Of Object)
        Friend Sub New(owner As RepositoryItem)
            MyBase.New(owner)
        End Sub
    End Class

    Public Class RadioGroupItem
        Public Property Value As Object
        Public Property Description As String
        Public Property Enabled As Boolean = True
        Public Property Tag As Object
        Public Sub New(value As Object, description As String)
            Me.Value = value : Me.Description = description
        End Sub
        Public Sub New(value As Object, description As String, enabled As Boolean, tag As Object)
            Me.New(value, description)
            Me.Enabled = enabled : Me.Tag = tag
        End Sub
    End Class

    Public Class RadioGroupItemCollection
        Inherits NotifyingCollection(Of RadioGroupItem)
        Friend Sub New(owner As RepositoryItem)
            MyBase.New(owner)
        End Sub
    End Class
End Namespace
