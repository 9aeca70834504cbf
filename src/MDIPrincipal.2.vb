' Handles the main MDI window's toolbar and menu clicks: opening the login form, showing open/save
' dialogs for text files in My Documents, and closing the window. Each time the window is
' activated, and only while RdBAperturada is checked, it builds a work-order query from the
' location values xloc_id and xlocal and passes it to VEROTS.
Partial Public Class MDIPrincipal
    Inherits System.Windows.Forms.Form


    Private Sub ShowNewForm(ByVal sender As Object, ByVal e As EventArgs) Handles NewToolStripButton.Click, LoginEntrada.Click
        FrmLogin.Show()
    End Sub

    Private Sub OpenFile(ByVal sender As Object, ByVal e As EventArgs) Handles OpenToolStripMenuItem.Click, OpenToolStripButton.Click
        Dim OpenFileDialog As New OpenFileDialog
        OpenFileDialog.InitialDirectory = _
        My.Computer.FileSystem.SpecialDirectories.MyDocuments
        OpenFileDialog.Filter = "Archivos de texto (*.txt)|*.txt|" & _
                                "Todos los archivos (*.*)|*.*"
        If (OpenFileDialog.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK) Then
            Dim FileName As String = OpenFileDialog.FileName
        End If
    End Sub

    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim SaveFileDialog As New SaveFileDialog
        SaveFileDialog.InitialDirectory = _
        My.Computer.FileSystem.SpecialDirectories.MyDocuments
        SaveFileDialog.Filter = "Archivos de texto (*.txt)|*.txt|" & _
                                "Todos los archivos (*.*)|*.*"


        If (SaveFileDialog.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK) Then
            Dim FileName As String = SaveFileDialog.FileName
        End If
    End Sub

    Private Sub ExitToolsStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Runs on every activation, so the list is rebuilt whenever focus returns from a child form
    ''' such as the login.
    ''' </summary>
    Private Sub MDIPrincipal_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Dim xsql As String = ""
        If RdBAperturada.Checked Then
            ' A location id of zero leaves the handler before VEROTS is called, so the list is not
            ' refreshed.
            If xloc_id = 0 Then
                Exit Sub
            ElseIf xlocal.ToUpper = "OPERACIONES" Or xlocal.ToUpper = "SISTEMAS" Or xlocal.ToUpper = "LOGISTICA" Then
                xsql = "Select  NroOt,FechaIng,TipoMan,bus_id,Bus,Placa,Comentario,Diagnostico,Modelo,Km,taller,estado " &
                       "From V_Ot Where (estado='OT Aperturada' or estado='OT En Proceso')  ORDER BY NroOt DESC"
            ElseIf xloc_id = 2 Or xloc_id = 30 Then
                xsql = "Select  NroOt,FechaIng,TipoMan,bus_id,Bus,Placa,Comentario,Diagnostico,Modelo,Km,taller,estado " &
                        "From V_Ot Where (estado='OT Aperturada' or estado='OT En Proceso') and  (taller='Taller-Lima' OR taller='Taller-Lurin' OR taller='Taller-PtePiedra') ORDER BY NroOt DESC"
            Else
                ' Any other location sees only orders whose taller equals its own name. Single
                ' quotes are doubled so the name stays inside the SQL literal.
                xsql = "Select  NroOt,FechaIng,TipoMan,bus_id,Bus,Placa,Comentario,Diagnostico,Modelo,Km,taller,estado " &
            "From V_Ot Where (estado='OT Aperturada' or estado='OT En Proceso')  and taller='" & xlocal.Replace("'", "''") & "' ORDER BY NroOt DESC"
            End If
            GroupTaller2.Text = "Lista de Ordenes Trabajo"
        End If
        VEROTS(xsql)
    End Sub

End Class
