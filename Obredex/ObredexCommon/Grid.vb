Imports DevExpress.XtraGrid.Views.Grid

Namespace ObredexCommon.Obredex.Views
    ''' <summary>
    ''' Settings of a list grid.
    ''' </summary>
    Public Class Grid
        Private ReadOnly View As GridView

        Public Sub New(view As GridView)
            Me.View = view
        End Sub

        ''' <summary>
        ''' A read-only list (saltOkunur) takes no edits; a best fit of its columns reads the first
        ''' satir rows. The column widths stay as the user's saved layout has them.
        ''' </summary>
        Public Sub ListeAyar(satir As Integer, saltOkunur As Boolean)
            View.OptionsBehavior.Editable = Not saltOkunur
            View.BestFitMaxRowCount = satir
        End Sub
    End Class
End Namespace
