''' <summary>
''' Records a tire's move from one position to another on a unit, using the tire, unit and positions
''' read from FrmControlLlantas when this form is created. Load shows those values in labels, and
''' Accept checks the labels, asks for confirmation and looks up the condition ids for "Almacen" and
''' "Montada". It then passes everything to sp_UpdatePosicionLlanta and refreshes the parent form.
''' </summary>
Public Class FrmCambiarPosicionLlanta
    Dim cad As String
    Dim cls As New clsBd
    '---------------variables de la posicion----------------
    Dim llanta_id As Integer = FrmControlLlantas.id_llanta
    Dim bus_id As Integer = FrmControlLlantas.bus_id
    Dim unidad As String = FrmControlLlantas.unidad
    Dim posicionAct As Integer = FrmControlLlantas.posicionAct
    Dim posicionNuev As Integer = FrmControlLlantas.posicionNuev
    Dim codLlanta As String = FrmControlLlantas.codLlanta
    '----------------------------------------------
    Private Sub FrmModificarEstadoLlanta_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LabelIDLLANTA.Text = codLlanta
        LabelUnidad.Text = unidad
        LabelActual.Text = posicionAct
        LabelNueva.Text = posicionNuev
    End Sub

    ''' <summary>
    ''' Runs on any close, saved or not, so the parent is re-enabled and reset even when the window
    ''' is simply closed.
    ''' </summary>
    Private Sub FrmModificarEstadoLlanta_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        FrmControlLlantas.Enabled = True
        FrmControlLlantas.resetLlantas()
        Me.Dispose()

    End Sub

    Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click

        Dim fecha As String = Format(DTFecha.Value, "yyyyMMdd")
        ' Only the unit, tire code and current position labels are tested; LabelNueva is not.
        If LabelUnidad.Text = "" Or IsDBNull(LabelUnidad.Text) Or LabelIDLLANTA.Text = "" Or IsDBNull(LabelIDLLANTA.Text) Or LabelActual.Text = "" Or IsDBNull(LabelActual.Text) Then
            MsgBox("DEBE ESTAR TODOS LOS CAMPOS COMPLETADOS, POSICIONE BIEN LA LLANTA", vbCritical, "ERROR")

        Else

            Dim validar As MsgBoxResult = MsgBox("ESTA SEGURO DE MODIFICAR LA POSICION DE LA LLANTA, ASEGURESE QUE SE VISUALICE LA INFORMACION CORRECTAMENTE", vbQuestion + vbYesNo, "VALIDACION")

            If validar = vbYes Then
                '-------------Buscar de estado almacen-----------------
                Dim DatoBus As String = "Almacen"
                Dim IdAlmacen As Long = cls.buscarCodigo("Select condi_id from Condicionllanta where condi_nombre='" & DatoBus & "'")
                '--------------------Buscar de estado montado-------------------
                Dim DatoBus2 As String = "Montada"
                Dim idMontado As Long = cls.buscarCodigo("Select condi_id from Condicionllanta where condi_nombre='" & DatoBus2 & "'")

                ' The arguments are, in order: bus, tire, current position, quoted date, new
                ' position, storage condition id, Xus quoted with single quotes doubled, mounted
                ' condition id. This order must match the procedure's parameters.
                cad = bus_id & "," & llanta_id & "," & posicionAct & ",'" & fecha & "'," & posicionNuev & "," & IdAlmacen & ",'" & Replace(Xus, "'", "''") & "'," & idMontado & ""
                cls.actualizaDato("sp_UpdatePosicionLlanta " & cad)

                MsgBox("SE MODIFICO CORRECTAMENTE EL REGISTRO", vbInformation, "EXITOSO")

                FrmControlLlantas.Enabled = True
                FrmControlLlantas.resetLlantas()
                ' Button1_Click on the parent is called so it reloads after the update.
                FrmControlLlantas.Button1_Click()
                Me.Dispose()
            Else
                ' On No, this form stays open so the data can be checked and Accept pressed again.
                MsgBox("VERIFIQUE LA INFORMACION Y VUELVA A REALIZAR LA OPERACION", vbExclamation, "ANULACION DE OPERACION")
            End If


        End If

    End Sub
End Class
