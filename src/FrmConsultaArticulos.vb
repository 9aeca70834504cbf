' Lets the user filter an article listing and optionally export it to Excel, with every database
' call going through the shared `cls` helper. Loading the form fills the family and system combos.
' `BtnVer` turns the filter controls into four stored-procedure parameters and loads
' `DataGridView1`. `BtnExportar` copies whatever the grid currently holds, so it exports nothing
' until `BtnVer` has run.
Imports System.Data.SqlClient
Imports Excel = Microsoft.Office.Interop.Excel
Public Class FrmConsultaArticulos
    Dim cls As New clsBd
    Dim cad As String
    Private Sub ChkTodos_CheckedChanged(sender As Object, e As EventArgs) Handles ChkTodos.CheckedChanged
        ' Unchecking the box leaves the filters empty rather than restoring them.
        If ChkTodos.Checked Then
            CboEstado.Text = ""
            CboFamilia.Text = ""
            CboSistema.Text = ""
            TxtArticulo.Text = ""
        End If
    End Sub
    Private Sub FrmConsultaArticulos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cls.LlenarCBO2(CboFamilia, "spFamiliaArt")
        CboFamilia.ValueMember = "FamiliaID"
        CboFamilia.DisplayMember = "NombreFamilia"

        cls.LlenarCBO2(CboSistema, "spSistemasBus")
        CboSistema.ValueMember = "SistemaID"
        CboSistema.DisplayMember = "NombreSistema"
    End Sub

    Private Sub BtnVer_Click(sender As Object, e As EventArgs) Handles BtnVer.Click

        Dim vEstado, vFamilia, vSistema, vArticulo As Object

        If ChkTodos.Checked = True Then
            vEstado = DBNull.Value
            vFamilia = DBNull.Value
            vSistema = DBNull.Value
            vArticulo = DBNull.Value

        Else

            ' An empty filter is sent as DBNull. The combos send their `Text`, which is the
            ' displayed name (for example `NombreFamilia`), not the `FamiliaID` or `SistemaID`
            ' value.
            vEstado = If(CboEstado.Text <> "", CboEstado.Text, DBNull.Value)
            vFamilia = If(CboFamilia.Text <> "", CboFamilia.Text, DBNull.Value)
            vSistema = If(CboSistema.Text <> "", CboSistema.Text, DBNull.Value)
            vArticulo = If(TxtArticulo.Text <> "", TxtArticulo.Text, DBNull.Value)


        End If

        Dim cms As New List(Of SqlParameter) From {
              New SqlParameter("@Estado", vEstado),
              New SqlParameter("@Familia", vFamilia),
              New SqlParameter("@Sistema", vSistema),
              New SqlParameter("@Articulo", vArticulo)
              }

        cls.LLenarGridview2(DataGridView1, "spConsultarArticulos", cms)

    End Sub

    Private Sub BtnExportar_Click(sender As Object, e As EventArgs) Handles BtnExportar.Click


        Dim app As New Excel.Application
        Dim wb As Excel.Workbook = app.Workbooks.Add
        Dim ws As Excel.Worksheet = wb.Sheets(1)
        ws.Name = "Movimiento de Inventarios"
        cls.ExportarGridAHoja(DataGridView1, ws)
        ' Excel is made visible and left open instead of being saved or quit, so the user takes
        ' over the new workbook.
        app.Visible = True
    End Sub

    Private Sub BtnCerrar_Click(sender As Object, e As EventArgs) Handles BtnCerrar.Click
        Close()
    End Sub
End Class
