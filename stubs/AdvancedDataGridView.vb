' Stand-in for the ADGV package's AdvancedDataGridView (Zuby.ADGV), which no registry here serves:
' a plain DataGridView with the properties that Form1's designer sets. It has no filter or sort
' menus of its own; the project's search filters the grid's BindingSource.
Imports System.Windows.Forms

Namespace Zuby.ADGV
    Public Class AdvancedDataGridView
        Inherits DataGridView

        Public Property FilterAndSortEnabled As Boolean
        Public Property FilterStringChangedInvokeBeforeDatasourceUpdate As Boolean
        Public Property SortStringChangedInvokeBeforeDatasourceUpdate As Boolean
        Public Property MaxFilterButtonImageHeight As Integer
    End Class
End Namespace
