' Fills an in-memory DataSet1 table with five InfraTest rows on each page load, binds
' UltraWebGrid1 to it and then reshapes three grid columns. Column 3 gets a formula that reads
' column 4 by its key, and column 5 becomes a date column edited through WebDateChooser1. The
' column settings run after DataBind and address columns by position, so they depend on the grid's
' column order once bound.
Imports Infragistics.WebUI.UltraWebCalcManager
Imports Infragistics.WebUI.UltraWebGrid
Imports System.web.UI

Partial Class _Default
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        
        ' A new dataset is filled on every request, postbacks included, since there is no
        ' IsPostBack check.
        Dim ds As DataSet1 = New DataSet1

        Dim row0 As DataSet1.InfraTestRow = ds.InfraTest.NewInfraTestRow
        row0.ID = "1"
        row0.Username = "John"
        row0.password = "fred"
        row0.formula1 = "10"
        row0.formula2 = 20
        row0.formula3 = #6/30/2008#
        row0.type = "first"
        ds.InfraTest.Rows.Add(row0)

        Dim row1 As DataSet1.InfraTestRow = ds.InfraTest.NewInfraTestRow
        row1.ID = "2"
        row1.Username = "Peter"
        row1.password = "Brown"
        row1.formula1 = 40
        row1.formula2 = 80
        row1.formula3 = #6/30/2008#
        row1.type = "first"
        ds.InfraTest.Rows.Add(row1)

        Dim row2 As DataSet1.InfraTestRow = ds.InfraTest.NewInfraTestRow
        row2.ID = "3"
        row2.Username = "Mary"
        row2.password = "john"
        row2.formula1 = -70
        row2.formula2 = 80
        row2.formula3 = #6/30/2008#
        row2.type = "second"
        ds.InfraTest.Rows.Add(row2)

        Dim row3 As DataSet1.InfraTestRow = ds.InfraTest.NewInfraTestRow
        row3.ID = "3"
        row3.Username = "Mary"
        row3.password = "john"
        row3.formula1 = 70
        row3.formula2 = 80
        row3.formula3 = #6/30/2008#

        row3.type = "second"
        ds.InfraTest.Rows.Add(row3)
        Dim row4 As DataSet1.InfraTestRow = ds.InfraTest.NewInfraTestRow
        row4.ID = "3"
        row4.Username = "Mary"
        row4.password = "john"
        row4.formula1 = 70
        row4.formula2 = 80
        row4.formula3 = #6/30/2008#
        row4.type = "second"
        ds.InfraTest.Rows.Add(row4)

        ' DataMember picks the InfraTest table out of the dataset, and both are set before
        ' DataBind reads them.
        UltraWebGrid1.DataMember = ds.InfraTest.TableName
        UltraWebGrid1.DataSource = ds
        UltraWebGrid1.DataBind()


        UltraWebGrid1.Columns(3).Key = "formula1"
        UltraWebGrid1.Columns(3).Header.Caption = "formula1"
        ' [:formula2] matches the key given to column 4 below, so each cell is twice that row's
        ' column 4 value: 20 gives 40, and 80 gives 160.
        UltraWebGrid1.Columns(3).Formula = "[:formula2] * 2"

        UltraWebGrid1.Columns(4).Key = ":formula2"
        UltraWebGrid1.Columns(4).Header.Caption = "formula2"
        UltraWebGrid1.Columns(5).Key = "datetest"
        UltraWebGrid1.Columns(5).Header.Caption = "datetest"
        UltraWebGrid1.Columns(5).DataType = "System.DateTime"
        ' The custom column type together with EditorControlID sends edits of this column to the
        ' date chooser.
        UltraWebGrid1.Columns(5).EditorControlID = Me.WebDateChooser1.ID
        UltraWebGrid1.Columns(5).Type = ColumnType.Custom
        UltraWebGrid1.Columns(5).AllowUpdate = AllowUpdate.Yes
        WebDateChooser1.Visible = True


    End Sub

    ''' <summary>
    ''' Left empty, because the data source is supplied in Page_Load.
    ''' </summary>
    Private Sub UltraWebGrid1_InitializeDataSource(ByVal sender As Object, ByVal e As Infragistics.WebUI.UltraWebGrid.UltraGridEventArgs) Handles UltraWebGrid1.InitializeDataSource
    End Sub


End Class
