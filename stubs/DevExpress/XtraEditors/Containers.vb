' Stands in for DevExpress XtraForm, LabelControl, GroupControl, PanelControl and XtraTab, on Form, Label, Panel and TabControl.
Imports System.ComponentModel

Namespace DevExpress.XtraEditors
    ''' <summary>A Form; IconOptions.Image sets its icon.</summary>
    Public Class XtraForm
        Inherits Form
        Public ReadOnly Property IconOptions As New FormIconOptions(Me)

        ''' <summary>Without a window manager (Xvfb) Mono does not maximize, so a Maximized form takes the screen itself.</summary>
        Protected Overrides Sub OnLoad(e As EventArgs)
            If WindowState = FormWindowState.Maximized Then Bounds = Screen.FromControl(Me).WorkingArea
            MyBase.OnLoad(e)
        End Sub
    End Class

    Public Class FormIconOptions
        Private ReadOnly _form As Form
        Private _image As Image
        Friend Sub New(form As Form)
            _form = form
        End Sub
        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value
                If value IsNot Nothing Then _form.Icon = Icon.FromHandle(New Bitmap(value, 32, 32).GetHicon())
            End Set
        End Property
    End Class

    Public Class LabelControl
        Inherits Label
        Public Sub New()
            AutoSize = True
        End Sub
    End Class

    ''' <summary>A bordered panel with a caption band on top (ShowCaption).</summary>
    Public Class GroupControl
        Inherits Panel
        Implements ISupportInitialize
        Private _showCaption As Boolean = True

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
            Padding = New Padding(2, 22, 2, 2)
        End Sub

        Public Property ShowCaption As Boolean
            Get
                Return _showCaption
            End Get
            Set(value As Boolean)
                _showCaption = value
                Padding = New Padding(2, If(value, 22, 2), 2, 2)
                Invalidate()
            End Set
        End Property

        <Browsable(True)>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim r = ClientRectangle
            r.Width -= 1 : r.Height -= 1
            If _showCaption Then
                Dim band As New Rectangle(0, 0, Width, 21)
                e.Graphics.FillRectangle(SystemBrushes.ControlLight, band)
                Using f As New Font(Font, FontStyle.Bold)
                    TextRenderer.DrawText(e.Graphics, Text, f, New Rectangle(6, 0, Width - 8, 21), ForeColor,
                                          TextFormatFlags.VerticalCenter Or TextFormatFlags.Left Or TextFormatFlags.EndEllipsis)
                End Using
                e.Graphics.DrawLine(SystemPens.ControlDark, 0, 21, Width, 21)
            End If
            e.Graphics.DrawRectangle(SystemPens.ControlDark, r)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize
        Public Sub New()
            BorderStyle = BorderStyle.FixedSingle
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraTab
    Public Class XtraTabControl
        Inherits TabControl
        Implements ISupportInitialize

        Public Property SelectedTabPage As XtraTabPage
            Get
                Return TryCast(SelectedTab, XtraTabPage)
            End Get
            Set(value As XtraTabPage)
                SelectedTab = value
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class XtraTabPage
        Inherits TabPage
    End Class
End Namespace
