' Stand-in for the date chooser control of a commercial web control suite: a date input, for
' itself and for each grid cell that it edits.
Namespace Global.Infragistics.WebUI.WebSchedule

    Public Class WebDateChooser
        Inherits Control

        Protected Overrides Sub Render(ByVal writer As HtmlTextWriter)
            writer.Write("<input type=""date"" id=""" & ClientID & """ name=""" & UniqueID & """ />")
        End Sub

        ' Renders a grid cell that this control edits, named so that the cell posts back.
        Friend Sub RenderCell(ByVal writer As HtmlTextWriter, ByVal name As String, ByVal value As Date)
            writer.Write("<input type=""date"" name=""" & name & """ value=""" & value.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture) & """ />")
        End Sub
    End Class

End Namespace
