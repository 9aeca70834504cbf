''' <summary>
''' Records the mounting of a tire on a bus. The unit, bus id, movement type and position are taken
''' from FrmControlLlantas, and the combo lists tire codes whose condition id is 1 or 3. On save,
''' the form looks up the tire id, turns the movement type name into a condition id, and runs
''' sp_InsertarLlantaMontada. Whether it saves or closes, it hands control back to
''' FrmControlLlantas.
''' </summary>
Public Class FrmMontajeLlantaBusesvb
    Dim cad As String

    Dim cls As New clsBd
    ''' <summary>
    ''' These values are read once, when the form instance is created, so FrmControlLlantas must set
    ''' them before this form is constructed.
    ''' </summary>
    Dim unidad As String = FrmControlLlantas.unidad
    Dim bus_id As Integer = FrmControlLlantas.bus_id
    Dim tipomon As String = FrmControlLlantas.tipo_mov
    Dim posicion As Integer = FrmControlLlantas.posicionAct

    Private Sub cboLlanta_DropDown()
        cad = "SELECT DISTINCT ll_codigo FROM Llantas WHERE ll_condicion_id=1 OR ll_condicion_id=3"
        cls.LlenarCBO(cboLlanta, cad)
    End Sub

    Private Sub FrmMontajeLlantaBusesvb_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim fecha As String = Format(DTFecha.Value, "yyyyMMdd")
        LabelUnidad.Text = unidad
        lblTipoMov.Text = tipomon
        LabelActual.Text = posicion
        cboLlanta_DropDown()
        If cboLlanta.Items.Count > 0 Then
            cboLlanta.SelectedIndex = 0
        End If


    End Sub

    Private Sub FrmMontajeLlantaBusesvb_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

        FrmControlLlantas.Enabled = True
        FrmControlLlantas.resetLlantas()
        Me.Dispose()
    End Sub

    Private Sub btnAgregar_Click(sender As Object, e As EventArgs) Handles btnAgregar.Click
        If (cboLlanta.Text = "" Or IsDBNull(cboLlanta.Text) Or IsDBNull(DTFecha.Text)) Then
            MsgBox("Asegurese que todos los campos esten completos. Debe completar todo para proceder al guardado", MsgBoxStyle.Critical, "CAMPOS INCOMPLETOS")

        Else
            ' Single quotes are doubled so the code fits inside an SQL literal; for example, A'1
            ' becomes A''1.
            Dim codigoLlanta As String = Replace(cboLlanta.Text, "'", "''")
            Dim id_llanta As Long = cls.buscarCodigo("SELECT DISTINCT Ll_id FROM Llantas WHERE (ll_condicion_id=1 OR ll_condicion_id=3) and ll_codigo='" + codigoLlanta + "'")
            ' A zero id is treated as no tire with that code in condition 1 or 3.
            If IsDBNull(id_llanta) Or id_llanta = 0 Then

                MsgBox("El valor ingresado en el id_llanta no existe", MsgBoxStyle.Critical, "LLANTA ID INCORRECTO")

            Else

                Dim fecha As String = Format(Me.DTFecha.Value, "yyyyMMdd")

                Dim condicion_llanta As Integer = cls.buscarCodigo("SELECT condi_id FROM Condicionllanta where condi_nombre='" + Replace(tipomon, "'", "''") + "'")

                Dim vidallanta As String = "Ultimo"

                Dim idllanta As String = cls.buscarDatostr("select ll_id from llantas where ll_codigo='" + codigoLlanta + "'")

                ' The arguments go to the procedure in this order: bus, tire, position, quoted
                ' date, condition, quoted Xus and quoted vidallanta.
                cad = bus_id & "," & idllanta & "," & posicion & ",'" & fecha & "'," & condicion_llanta & ",'" & Replace(Xus, "'", "''") & "','" & vidallanta & "'"

                cls.actualizaDato("sp_InsertarLlantaMontada " + (cad))
                MsgBox("Se registro correctamente el montaje de la llanta.Ahora puede visualizarlo en el esquema de llantas", MsgBoxStyle.Exclamation, "EXITOSO")

                ' The parent form is re-enabled and refreshed before this form is disposed,
                ' matching what the close handler does.
                FrmControlLlantas.Enabled = True
                FrmControlLlantas.resetLlantas()
                FrmControlLlantas.Button1_Click()
                Me.Dispose()
            End If
        End If
    End Sub
End Class
