Imports System.Data.SqlClient

''' <summary>
''' The installed templates (Templates toolbar button, start screen "Templates.vb"), one category at a
''' time, with the screenshot of the selected one. View plays a sample (TemplateShowFlash reads
''' lblTemplateRowID); Add installs a template package (Main.AddTemplate, licensed copies only).
''' PRO (R2) accounts get the PRO+ upgrade notice instead of Add.
''' </summary>
Public Class Templates
    Dim xFunctionName As String
    Dim xValue As String
    Dim xAccountType As String = ""

    Private Sub Templates_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.TemplatesTableAdapter.Fill(Me.DsTemplatesDataSet.Templates)
            Me.TemplateCategoryTableAdapter.Fill(Me.DsTemplateCategoryDataSet.TemplateCategory)
        Catch ex As Exception
            xFunctionName = "TP_Start"
            xValue = "Exception: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
        ' The first category is the one shown (Mono leaves the bound list unselected after the fill).
        If cbTemplateCategory.Items.Count > 0 Then cbTemplateCategory.SelectedIndex = 0
        cbTemplateCategory_SelectedIndexChanged(cbTemplateCategory, EventArgs.Empty)

        Me.Location = New Point(0, 0)
        Me.WindowState = FormWindowState.Maximized

        Try
            Dim Connection As New SqlConnection(My.Settings.ixsaVexConnectionString)
            Dim DXDA As New SqlDataAdapter("SELECT AccountType FROM Location WHERE LocationID = '1'", Connection)
            Dim DS As New DataSet
            DXDA.Fill(DS, "daLocation")
            xAccountType = DS.Tables("daLocation").Rows(0).Item("AccountType").ToString
            DS.Dispose()
        Catch ex As Exception
            xFunctionName = "TP_Start"
            xValue = "Exception: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

    Private Sub cbTemplateCategory_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTemplateCategory.SelectedIndexChanged
        If IsNumeric(cbTemplateCategory.SelectedValue) Then
            TemplatesBindingSource.Filter = "TemplateCategoryID = " & CInt(cbTemplateCategory.SelectedValue)
        End If
    End Sub

    ''' <summary>
    ''' Shows the screenshot TemplateAddNew copied beside the template into Manager\Flash.
    ''' </summary>
    Private Sub TemplatesDataGridView_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TemplatesDataGridView.SelectionChanged
        pbTemplateImage.Image = Nothing
        Try
            Dim xRow As DataRowView = TemplatesBindingSource.Current
            If xRow Is Nothing Then Exit Sub
            Dim xImage As String = IO.Path.Combine(Application.StartupPath, "Manager", "Flash", xRow("TemplateImage").ToString)
            If IO.File.Exists(xImage) Then
                pbTemplateImage.Image = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(xImage)))
            End If
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Sub

    Private Sub TemplatesDataGridView_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TemplatesDataGridView.CellClick
        Try
            If e.RowIndex > -1 And e.ColumnIndex = TemplatesDataGridView.Columns("ViewTemplateRowID").Index Then
                lblTemplateRowID.Text = TemplatesDataGridView(RowIDDataGridViewTextBoxColumn.Index, e.RowIndex).Value.ToString
                xFunctionName = "TP_ViewTemplate"
                xValue = "Viewed: " & TemplatesDataGridView(DescriptionDataGridViewTextBoxColumn.Index, e.RowIndex).Value.ToString
                Main.UpdateStatusLog(xFunctionName, xValue)
                Main.ViewTemplateSample()
            End If
        Catch ex As Exception
            xFunctionName = "TP_ViewTemplate"
            xValue = "Exception: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

    Private Sub btnAddTemplate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddTemplate.Click
        ' Templates are not available in the PRO version.
        If xAccountType = "R2" Then
            UpgradeToProPlus.Show()
        Else
            Main.AddTemplate()
        End If
    End Sub

End Class
