' Stands in for the DevExpress.XtraEditors editors, built on a TextBox, CheckBox and RadioButtons.
Imports System.ComponentModel
Imports System.Globalization
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors
    ''' <summary>An editor: EditValue is the value, the child controls show it; Properties holds its settings.</summary>
    Public Class BaseEdit
        Inherits UserControl
        Private ReadOnly _props As RepositoryItem
        Private _value As Object
        ''' <summary>True while the value is being shown, so the child controls' change events are not input.</summary>
        Protected Updating As Boolean
        Public Property MenuManager As Object
        Public Event EditValueChanged As EventHandler

        Protected Sub New(p As RepositoryItem)
            _props = p
            AddHandler p.Changed, Sub() ShowValue()
        End Sub

        Public ReadOnly Property Properties As RepositoryItem
            Get
                Return _props
            End Get
        End Property

        Public Overridable Property EditValue As Object
            Get
                Return _value
            End Get
            Set(v As Object)
                v = ConvertValue(v)
                Dim changed = Not Equals(v, _value)
                _value = v
                ShowValue()
                ' Unlike DevExpress, which first raises a cancelable EditValueChanging that can
                ' stop the change, this stub raises only EditValueChanged, and only after the new
                ' value is stored and shown.
                If changed Then RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>Takes a value the user entered, leaving what the user sees as it is.</summary>
        Protected Sub SetValueFromInput(v As Object)
            If Updating Then Return
            _value = v
            RaiseEvent EditValueChanged(Me, EventArgs.Empty)
        End Sub

        Protected Sub ShowValue()
            Updating = True
            Try
                UpdateDisplay()
            Finally
                Updating = False
            End Try
        End Sub

        Protected Overridable Function ConvertValue(v As Object) As Object
            Return v
        End Function

        Protected Overridable Sub UpdateDisplay()
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            If Controls.Count > 0 Then Controls(0).Focus()
        End Sub
    End Class

    ''' <summary>A text box; EditValue is what was set, or the typed text.</summary>
    Public Class TextEdit
        Inherits BaseEdit
        Protected ReadOnly Box As New TextBox With {.Dock = DockStyle.Fill, .BorderStyle = BorderStyle.FixedSingle}

        Public Sub New()
            Me.New(New RepositoryItemTextEdit)
        End Sub

        Protected Friend Sub New(p As RepositoryItemTextEdit)
            MyBase.New(p)
            Controls.Add(Box)
            Size = New Size(100, 20)
            AddHandler Box.TextChanged, Sub()
                                            SetValueFromInput(ParseText(Box.Text))
                                            OnTextChanged(EventArgs.Empty)
                                        End Sub
            AddHandler Box.Leave, Sub() ShowValue()
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemTextEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemTextEdit)
            End Get
        End Property

        <Browsable(True)>
        Public Overrides Property Text As String
            Get
                Return If(Box Is Nothing, "", Box.Text)
            End Get
            Set(value As String)
                If Box IsNot Nothing Then EditValue = value
            End Set
        End Property

        Protected Overridable Function ParseText(s As String) As Object
            Return s
        End Function

        Protected Overridable Function DisplayText(v As Object) As String
            If v Is Nothing OrElse IsDBNull(v) Then Return ""
            Return If(Properties.DisplayFormat.FormatType = FormatType.None, v.ToString(), Properties.DisplayFormat.GetDisplayText(v))
        End Function

        Protected Overrides Sub UpdateDisplay()
            Box.Text = DisplayText(EditValue)
        End Sub
    End Class

    ''' <summary>A text box with Properties.Buttons beside it; a click raises ButtonClick, Combo opens the popup.</summary>
    Public Class ButtonEdit
        Inherits TextEdit
        Private _built As Integer = -1
        Public Event ButtonClick As ButtonPressedEventHandler

        ''' <summary>
        ''' Only a derived editor can create this stub, while DevExpress's ButtonEdit also has a
        ''' public parameterless constructor.
        ''' </summary>
        Protected Friend Sub New(p As RepositoryItemButtonEdit)
            MyBase.New(p)
            ShowValue()
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemButtonEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemButtonEdit)
            End Get
        End Property

        Protected Overrides Sub UpdateDisplay()
            MyBase.UpdateDisplay()
            If _built <> Properties.Buttons.Count Then
                _built = Properties.Buttons.Count
                BuildButtons()
            End If
        End Sub

        Protected Overridable Sub BuildButtons()
            For Each c In Controls.OfType(Of Button)().ToList()
                Controls.Remove(c)
            Next
            For Each eb In Properties.Buttons.Where(Function(b) b.Visible)
                Dim b = AddButton(If(eb.Kind = ButtonPredefines.Combo, "▼", If(eb.ImageOptions.Image Is Nothing, "…", "")))
                b.Image = eb.ImageOptions.Image
                b.Tag = eb
                b.Enabled = eb.Enabled
                AddHandler b.Click, Sub() OnEditorButton(eb)
            Next
        End Sub

        Protected Function AddButton(caption As String) As Button
            Dim b As New Button With {.Text = caption, .Dock = DockStyle.Right, .Width = If(TypeOf Me Is SpinEdit, 14, 20), .TabStop = False, .FlatStyle = FlatStyle.Flat}
            b.FlatAppearance.BorderSize = 0
            Controls.Add(b)
            Return b
        End Function

        Private Sub OnEditorButton(eb As EditorButton)
            RaiseEvent ButtonClick(Me, New ButtonPressedEventArgs(eb))
            If eb.Kind = ButtonPredefines.Combo Then ShowPopup()
        End Sub

        Protected Overridable Sub ShowPopup()
        End Sub
    End Class

    ''' <summary>A number box; EditValue is a Decimal (or Nothing/DBNull), ▲▼ and the arrow keys step it by 1.</summary>
    Public Class SpinEdit
        Inherits ButtonEdit

        ''' <summary>
        ''' A new editor here starts with EditValue Nothing, while a new DevExpress SpinEdit starts
        ''' at 0.
        ''' </summary>
        Public Sub New()
            MyBase.New(New RepositoryItemSpinEdit)
            AddHandler Box.KeyDown, Sub(s, e)
                                        If e.KeyCode = Keys.Up Then Spin(1) : e.Handled = True
                                        If e.KeyCode = Keys.Down Then Spin(-1) : e.Handled = True
                                    End Sub
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemSpinEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemSpinEdit)
            End Get
        End Property

        Protected Overrides Sub BuildButtons()
            If Controls.OfType(Of Button)().Any() Then Return
            AddHandler AddButton("▲").Click, Sub() Spin(1)
            AddHandler AddButton("▼").Click, Sub() Spin(-1)
        End Sub

        ''' <summary>
        ''' Always steps by 1 and keeps no MinValue/MaxValue limits, while DevExpress steps by
        ''' Properties.Increment and stays within those limits when they are set.
        ''' </summary>
        Private Sub Spin(d As Integer)
            Dim v = EditValue
            EditValue = If(v Is Nothing OrElse IsDBNull(v), 0D, CDec(v)) + d
        End Sub

        Protected Overrides Function ConvertValue(v As Object) As Object
            If v Is Nothing OrElse IsDBNull(v) Then Return v
            If TypeOf v Is String Then Return ParseText(CStr(v))
            Return Convert.ToDecimal(v)
        End Function

        Protected Overrides Function ParseText(s As String) As Object
            Dim d As Decimal
            If s.Trim() = "" Then Return Nothing
            If Decimal.TryParse(s, NumberStyles.Number, CultureInfo.CurrentCulture, d) Then Return d
            Return EditValue
        End Function
    End Class

    ''' <summary>Base of the editors that drop a list or calendar below themselves.</summary>
    Public Class PopupBaseEdit
        Inherits ButtonEdit
        Private _popup As ToolStripDropDown

        Protected Friend Sub New(p As RepositoryItemButtonEdit)
            MyBase.New(p)
        End Sub

        Protected Sub OpenPopup(c As Control)
            ClosePopup()
            _popup = New ToolStripDropDown With {.Padding = Padding.Empty}
            _popup.Items.Add(New ToolStripControlHost(c) With {.Margin = Padding.Empty, .Padding = Padding.Empty, .AutoSize = False, .Size = c.Size})
            _popup.Show(Me, New Point(0, Height))
            c.Focus()
            AddHandler c.KeyDown, Sub(s, e)
                                      If e.KeyCode = Keys.Escape Then ClosePopup()
                                  End Sub
        End Sub

        Protected Sub ClosePopup()
            If _popup IsNot Nothing Then _popup.Close()
            _popup = Nothing
        End Sub

        ''' <summary>A list of texts; choosing one calls pick with its index.</summary>
        Protected Sub ShowList(texts As IEnumerable(Of String), selected As Integer, pick As Action(Of Integer))
            Dim lb As New ListBox With {.IntegralHeight = False, .BorderStyle = BorderStyle.FixedSingle, .Font = Font}
            lb.Items.AddRange(texts.Cast(Of Object)().ToArray())
            lb.Size = New Size(Math.Max(Width, 80), Math.Min(Math.Max(lb.Items.Count, 1) * lb.ItemHeight + 4, 200))
            If selected < lb.Items.Count Then lb.SelectedIndex = selected
            AddHandler lb.MouseClick, Sub()
                                          If lb.SelectedIndex >= 0 Then pick(lb.SelectedIndex)
                                          ClosePopup()
                                      End Sub
            AddHandler lb.KeyDown, Sub(s, e)
                                       If e.KeyCode = Keys.Enter AndAlso lb.SelectedIndex >= 0 Then pick(lb.SelectedIndex) : ClosePopup()
                                   End Sub
            OpenPopup(lb)
        End Sub
    End Class

    ''' <summary>A date box with a calendar; EditValue is a Date, or Nothing when empty.</summary>
    Public Class DateEdit
        Inherits PopupBaseEdit

        Public Sub New()
            Me.New(New RepositoryItemDateEdit)
        End Sub

        Protected Friend Sub New(p As RepositoryItemDateEdit)
            MyBase.New(p)
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemDateEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemDateEdit)
            End Get
        End Property

        Protected Overrides Function ConvertValue(v As Object) As Object
            If v Is Nothing OrElse IsDBNull(v) OrElse TypeOf v Is Date Then Return If(IsDBNull(v), Nothing, v)
            Return ParseText(v.ToString())
        End Function

        Protected Overrides Function ParseText(s As String) As Object
            Dim d As Date
            s = s.Trim()
            If s = "" Then Return Nothing
            Dim f = Properties.EditFormat.FormatString
            If f <> "" AndAlso Date.TryParseExact(s, f, CultureInfo.CurrentCulture, DateTimeStyles.None, d) Then Return d
            If Date.TryParse(s, CultureInfo.CurrentCulture, DateTimeStyles.None, d) Then Return d
            Return If(Date.TryParse(s, CultureInfo.InvariantCulture, DateTimeStyles.None, d), CObj(d), Nothing)
        End Function

        Protected Overrides Function DisplayText(v As Object) As String
            If Not TypeOf v Is Date Then Return ""
            Dim f = Properties.DisplayFormat.FormatString
            Return CDate(v).ToString(If(f = "", "d", f))
        End Function

        Protected Overrides Sub ShowPopup()
            ' Mono's calendar draws no days in a small font: it takes the menus' font.
            Dim cal As New MonthCalendar With {.Font = SystemFonts.MenuFont, .MaxSelectionCount = 1, .ShowToday = Properties.ShowToday}
            If TypeOf EditValue Is Date Then cal.SetDate(CDate(EditValue))
            cal.Size = cal.SingleMonthSize
            AddHandler cal.DateSelected, Sub(s, e)
                                             EditValue = e.Start.Date
                                             ClosePopup()
                                         End Sub
            OpenPopup(cal)
        End Sub
    End Class

    ''' <summary>Picks a row of Properties.DataSource: EditValue is its ValueMember, the box shows its DisplayMember.</summary>
    Public Class LookUpEdit
        Inherits PopupBaseEdit

        Public Sub New()
            MyBase.New(New RepositoryItemLookUpEdit)
            Box.ReadOnly = True
            Box.BackColor = SystemColors.Window
            AddHandler Box.Click, Sub() ShowPopup()
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemLookUpEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemLookUpEdit)
            End Get
        End Property

        Protected Overrides Function DisplayText(v As Object) As String
            If v Is Nothing OrElse IsDBNull(v) Then Return Properties.NullText
            Dim d = Properties.GetDisplayValueByKeyValue(v)
            Return If(d Is Nothing OrElse IsDBNull(d), "", d.ToString())
        End Function

        Protected Overrides Sub ShowPopup()
            Dim rows = Properties.GetRows()
            If rows Is Nothing Then Return
            Dim list = rows.Cast(Of DataRowView)().ToList()
            Dim current = Properties.GetDataSourceRowByKeyValue(EditValue)
            ' The popup is a single-column list of display texts, while DevExpress's LookUpEdit
            ' shows the Properties.Columns of each row in a grid with headers.
            ShowList(list.Select(Function(r) DisplayText(r(Properties.ValueMember))), list.IndexOf(current),
                     Sub(i) EditValue = list(i)(Properties.ValueMember))
        End Sub
    End Class

    ''' <summary>A text box with a list of Properties.Items; EditValue is the chosen item or the typed text.</summary>
    Public Class ComboBoxEdit
        Inherits PopupBaseEdit

        Public Sub New()
            MyBase.New(New RepositoryItemComboBox)
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemComboBox
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemComboBox)
            End Get
        End Property

        ''' <summary>Index in Properties.Items of EditValue; -1 sets EditValue to Nothing.</summary>
        Public Property SelectedIndex As Integer
            Get
                Dim v = EditValue
                If v Is Nothing Then Return -1
                For i = 0 To Properties.Items.Count - 1
                    If Equals(Properties.Items(i), v) OrElse Properties.Items(i).ToString() = v.ToString() Then Return i
                Next
                Return -1
            End Get
            Set(i As Integer)
                EditValue = If(i >= 0 AndAlso i < Properties.Items.Count, Properties.Items(i), Nothing)
            End Set
        End Property

        Protected Overrides Sub ShowPopup()
            ShowList(Properties.Items.Select(Function(o) o.ToString()), SelectedIndex, Sub(i) SelectedIndex = i)
        End Sub
    End Class

    ''' <summary>A check box showing Properties.Caption; EditValue is Checked.</summary>
    Public Class CheckEdit
        Inherits BaseEdit
        Private ReadOnly Box As New CheckBox With {.Dock = DockStyle.Fill}

        Public Sub New()
            MyBase.New(New RepositoryItemCheckEdit)
            Controls.Add(Box)
            AddHandler Box.CheckedChanged, Sub() SetValueFromInput(Box.Checked)
            EditValue = False
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemCheckEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemCheckEdit)
            End Get
        End Property

        Public Property Checked As Boolean
            Get
                Return Box.Checked
            End Get
            Set(value As Boolean)
                EditValue = value
            End Set
        End Property

        Protected Overrides Function ConvertValue(v As Object) As Object
            Return If(v Is Nothing OrElse IsDBNull(v), False, CBool(v))
        End Function

        Protected Overrides Sub UpdateDisplay()
            Box.Checked = CBool(EditValue)
            Box.Text = Properties.Caption
            Dim far = Properties.GlyphAlignment = HorzAlignment.Far
            Box.CheckAlign = If(far, ContentAlignment.MiddleRight, ContentAlignment.MiddleLeft)
        End Sub
    End Class

    ''' <summary>Radio buttons for Properties.Items, stacked; EditValue is the Value of the selected item.</summary>
    Public Class RadioGroup
        Inherits BaseEdit
        Private _index As Integer = -1

        Public Sub New()
            MyBase.New(New RepositoryItemRadioGroup)
            BorderStyle = BorderStyle.FixedSingle
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemRadioGroup
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemRadioGroup)
            End Get
        End Property

        ''' <summary>The selected item's index; -1 (or out of range) selects none. An item is known by
        ''' its value, so of items with the same value the first is the one selected.</summary>
        Public Property SelectedIndex As Integer
            Get
                Return _index
            End Get
            Set(i As Integer)
                _index = If(i >= 0 AndAlso i < Properties.Items.Count, i, -1)
                If _index >= 0 Then _index = Properties.Items.ToList().FindIndex(Function(it) RepositoryItemLookUpEdit.SameValue(it.Value, Properties.Items(i).Value))
                MyBase.EditValue = If(_index < 0, Nothing, Properties.Items(_index).Value)
            End Set
        End Property

        Public Overrides Property EditValue As Object
            Get
                Return If(_index < 0, Nothing, Properties.Items(_index).Value)
            End Get
            Set(v As Object)
                SelectedIndex = Properties.Items.ToList().FindIndex(Function(it) RepositoryItemLookUpEdit.SameValue(it.Value, v))
            End Set
        End Property

        Protected Overrides Sub UpdateDisplay()
            Dim n = Properties.Items.Count
            BorderStyle = If(Properties.BorderStyle = BorderStyles.NoBorder, BorderStyle.None, BorderStyle.FixedSingle)
            If Controls.Count <> n Then
                Controls.Clear()
                For i = 0 To n - 1
                    Dim k = i
                    Dim rb As New RadioButton With {.Text = Properties.Items(i).Description, .Enabled = Properties.Items(i).Enabled, .AutoCheck = True}
                    AddHandler rb.CheckedChanged, Sub()
                                                      If rb.Checked AndAlso Not Updating Then SelectedIndex = k
                                                  End Sub
                    Controls.Add(rb)
                Next
                PerformLayout()
            End If
            For i = 0 To n - 1
                DirectCast(Controls(i), RadioButton).Checked = (i = _index)
            Next
        End Sub

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            Dim n = Controls.Count
            If n = 0 Then Return
            Dim r = ClientRectangle, h = r.Height \ n
            For i = 0 To n - 1
                Controls(i).SetBounds(r.Left + 4, r.Top + i * h, r.Width - 8, h)
            Next
        End Sub
    End Class
End Namespace
