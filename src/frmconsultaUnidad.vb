''' <summary>
''' Lists bus units from the V_buses view in dgvUnidad through clsBd. btnMenu switches GrupoControl
''' between a 305-pixel and a 62-pixel height and empties grupoFiltro each time. The filter buttons
''' add a runtime "Consultar" or "Mostrar" button to grupoFiltro, and its click handler builds the
''' query and fills the grid. VerCodigos finds the text box by its position, so it needs
''' btnCodigo_Click to add the button and then the text box to an empty grupoFiltro.
''' </summary>
Public Class frmconsultaUnidad
    Dim Ctrl As New clsBd
    Private Sub btnMenu_Click(sender As Object, e As EventArgs) Handles btnMenu.Click
        ' Dispose takes each control out of grupoFiltro, so index 0 moves to the next control
        ' until the group is empty.
        While grupoFiltro.Controls.Count > 0
            grupoFiltro.Controls(0).Dispose()
        End While
        grupoFiltro.Controls.Clear()
        ' When the text is ">>", a click sets the 305 height and hides the filter; otherwise it
        ' sets 62 and shows it.
        If btnMenu.Text = ">>" Then
            btnMenu.Text = "<<"
            GrupoControl.Height = 305
            grupoFiltro.Visible = False
        Else
            GrupoControl.Height = 62
            grupoFiltro.Visible = True
            btnMenu.Text = ">>"
        End If
    End Sub

    Private Sub btntodos_Click(sender As Object, e As EventArgs) Handles btntodos.Click
        GrupoControl.Height = 62
        grupoFiltro.Visible = True
        btnMenu.Text = ">>"
        Dim btnCargar As New Button
        btnCargar.Text = "Consultar"
        btnCargar.BackgroundImage = btntodos.BackgroundImage
        btnCargar.Top = 9
        btnCargar.Height = 32
        btnCargar.Left = 10
        grupoFiltro.Controls.Add(btnCargar)
        AddHandler btnCargar.Click, AddressOf VerTodos
    End Sub
    Private Sub VerTodos(sender As Object, e As EventArgs)
        Dim consulta As String = "Select * from V_buses order by unidad"
        GrupoControl.Height = 62
        btnMenu.Text = ">>"
        Ctrl.LLenarGridview(dgvUnidad, consulta)
    End Sub
    Private Sub frmconsultaUnidad_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnCodigo_Click(sender As Object, e As EventArgs) Handles btnCodigo.Click
        GrupoControl.Height = 62
        grupoFiltro.Visible = True
        btnMenu.Text = ">>"
        Dim btnCargar As New Button
        Dim txtcodigo As New TextBox
        btnCargar.Text = "Mostrar"
        btnCargar.BackgroundImage = btntodos.BackgroundImage
        btnCargar.Top = 10
        btnCargar.Left = 10
        btnCargar.Height = 32

        txtcodigo.Left = 10
        txtcodigo.Top = 45
        grupoFiltro.Controls.Add(btnCargar)
        grupoFiltro.Controls.Add(txtcodigo)
        AddHandler btnCargar.Click, AddressOf VerCodigos
    End Sub
    Private Sub VerCodigos(ByVal sender As Object, ByVal e As EventArgs)
        Dim apartado As String = grupoFiltro.Controls(1).Text
        Dim consulta As String
        ' Doubling single quotes keeps input such as O'Neil inside one literal ('O''Neil'). No
        ' wildcards are added, so LIKE matches the whole value unless the user types % or _.
        consulta = "Select * from V_buses Where Unidad like '" + apartado.Replace("'", "''") + "' order by unidad"
        GrupoControl.Height = 62
        btnMenu.Text = ">>"
        Ctrl.LLenarGridview(dgvUnidad, consulta)
    End Sub

    Private Sub btncerrar_Click(sender As Object, e As EventArgs) Handles btncerrar.Click
        Me.Close()
    End Sub
End Class
