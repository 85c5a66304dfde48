' Stand-in for the grid control of a commercial web control suite, with only the members that
' the page calls: it binds one table of a DataSet and renders it as a plain HTML table, each
' cell converted to its column's DataType, and a Custom column's cells through its editor.
Namespace Global.Infragistics.WebUI.UltraWebGrid

    Public Class UltraWebGrid
        Inherits Control

        Public Property DataMember As String
        Public Property DataSource As Object
        Public ReadOnly Property Columns As New List(Of UltraGridColumn)
        ' The bound rows' values, one array per row in the column order.
        Friend ReadOnly Rows As New List(Of Object())

        Public Event InitializeDataSource(ByVal sender As Object, ByVal e As UltraGridEventArgs)

        Public Overrides Sub DataBind()
            RaiseEvent InitializeDataSource(Me, New UltraGridEventArgs)
            ' DataSource must be a DataSet in this stub and is cast directly, unlike the real
            ' grid, which also binds other sources such as a DataTable.
            Dim table As DataTable = DirectCast(DataSource, DataSet).Tables(DataMember)
            Columns.Clear()
            Rows.Clear()
            For Each dataColumn As DataColumn In table.Columns
                Dim column As New UltraGridColumn
                column.Key = dataColumn.ColumnName
                column.Header.Caption = dataColumn.ColumnName
                Columns.Add(column)
            Next
            For Each dataRow As DataRow In table.Rows
                Rows.Add(dataRow.ItemArray)
            Next
        End Sub

        Protected Overrides Sub Render(ByVal writer As HtmlTextWriter)
            writer.Write("<table id=""" & ClientID & """><tr>")
            For Each column As UltraGridColumn In Columns
                writer.Write("<th>" & HttpUtility.HtmlEncode(column.Header.Caption) & "</th>")
            Next
            writer.Write("</tr>")
            For r As Integer = 0 To Rows.Count - 1
                writer.Write("<tr>")
                For c As Integer = 0 To Columns.Count - 1
                    Dim column As UltraGridColumn = Columns(c)
                    Dim value As Object = Rows(r)(c)
                    If Not String.IsNullOrEmpty(column.DataType) Then value = Convert.ChangeType(value, System.Type.GetType(column.DataType))
                    writer.Write("<td>")
                    If column.Type = ColumnType.Custom AndAlso column.AllowUpdate = AllowUpdate.Yes Then
                        Dim editor As WebSchedule.WebDateChooser = DirectCast(NamingContainer.FindControl(column.EditorControlID), WebSchedule.WebDateChooser)
                        editor.RenderCell(writer, UniqueID & "$" & r & "_" & c, value)
                    Else
                        writer.Write(HttpUtility.HtmlEncode(Convert.ToString(value)))
                    End If
                    writer.Write("</td>")
                Next
                writer.Write("</tr>")
            Next
            writer.Write("</table>")
        End Sub
    End Class

    Public Class UltraGridColumn
        Public Property Key As String
        Public ReadOnly Property Header As New ColumnHeader
        Public Property Formula As String
        Public Property DataType As String
        Public Property EditorControlID As String
        Public Property Type As ColumnType
        Public Property AllowUpdate As AllowUpdate
    End Class

    Public Class ColumnHeader
        Public Property Caption As String
    End Class

    Public Class UltraGridEventArgs
        Inherits EventArgs
    End Class

    Public Enum ColumnType
        NotSet
        Custom
    End Enum

    Public Enum AllowUpdate
        NotSet
        Yes
    End Enum

End Namespace
