' Stand-in for the calc manager control of a commercial web control suite. Before the page
' renders, it computes the formula of each grid column that has one, row by row, through
' System.Data's expression engine, and the results take the place of that column's cells.
Namespace Global.Infragistics.WebUI.UltraWebCalcManager

    Public Class UltraWebCalcManager
        Inherits Control

        Protected Overrides Sub OnPreRender(ByVal e As EventArgs)
            MyBase.OnPreRender(e)
            ComputeGrids(Page)
        End Sub

        Private Shared Sub ComputeGrids(ByVal parent As Control)
            For Each child As Control In parent.Controls
                If TypeOf child Is UltraWebGrid.UltraWebGrid Then Compute(DirectCast(child, UltraWebGrid.UltraWebGrid))
                ComputeGrids(child)
            Next
        End Sub

        Private Shared Sub Compute(ByVal grid As UltraWebGrid.UltraWebGrid)
            For c As Integer = 0 To grid.Columns.Count - 1
                If Not String.IsNullOrEmpty(grid.Columns(c).Formula) Then
                    Dim results As Object()
                    Try
                        results = Evaluate(grid, grid.Columns(c).Formula)
                    Catch ex As Exception
                        results = Enumerable.Repeat(Of Object)("#Error", grid.Rows.Count).ToArray()
                    End Try
                    For r As Integer = 0 To grid.Rows.Count - 1
                        grid.Rows(r)(c) = results(r)
                    Next
                End If
            Next
        End Sub

        ' The formula's value on each row, with the row's cells addressed as [Key]; a cell whose
        ' text reads as a number takes part as a number.
        Private Shared Function Evaluate(ByVal grid As UltraWebGrid.UltraWebGrid, ByVal formula As String) As Object()
            Dim table As New DataTable
            For Each column As UltraWebGrid.UltraGridColumn In grid.Columns
                table.Columns.Add(column.Key, GetType(Object))
            Next
            Dim result As DataColumn = table.Columns.Add(Nothing, GetType(Object), formula)
            For Each values As Object() In grid.Rows
                Dim number As Double
                table.Rows.Add(values.Select(Function(value) If(Double.TryParse(Convert.ToString(value), number), number, value)).ToArray())
            Next
            Return table.Rows.Cast(Of DataRow)().Select(Function(row) row(result)).ToArray()
        End Function
    End Class

End Namespace
