Imports DevExpress.XtraGrid.Views.Grid

Namespace Obredex.Views
    ''' <summary>
    ''' The settings the lists share.
    ''' </summary>
    Public Class Grid
        Private ReadOnly View As GridView

        Public Sub New(view As GridView)
            Me.View = view
        End Sub

        ''' <summary>
        ''' Row numbers in a row indicator this wide.
        ''' </summary>
        Public Sub Indicator(width As Integer)
            View.IndicatorWidth = width
        End Sub

        ''' <summary>
        ''' The row indicator, and a read-only list (the definition lists are loaded into the editors
        ''' by a double-click) or one left editable where its columns say so.
        ''' </summary>
        Public Sub ListeAyar(width As Integer, saltOkunur As Boolean)
            Indicator(width)
            View.OptionsBehavior.Editable = Not saltOkunur
        End Sub
    End Class
End Namespace
