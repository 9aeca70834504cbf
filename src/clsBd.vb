Imports System.Data.SqlClient
Imports System.Windows.Forms.DataVisualization.Charting
Imports system.IO
Imports System.Windows.Forms
Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json
Imports Excel = Microsoft.Office.Interop.Excel
Public Class clsBd
    ''' <summary>
    ''' Shared connection used by actualizaDato2, verDatos and buscarid. actualizaDato2 opens it and
    ''' leaves it open. actualizaQuery and actualizaQueryProcedure close it in their Finally blocks,
    ''' so any of those calls ends a connection left open by actualizaDato2.
    ''' </summary>
    Dim Cn As New SqlConnection(cadenasql)
    ''' <summary>
    ''' Most methods build their own adapter or connection from this string. LlenarArea, ValidaUser,
    ''' buscarDatostr and LlenarDiccionarioDesdeSQL read cadenasql directly instead. If cadenasql
    ''' changes after this object is created, only those four see the new value.
    ''' </summary>
    Private cadserver As String = cadenasql
    ''' <summary>
    ''' The field initializers for Cn and cadserver run before this empty body, so both take the
    ''' value cadenasql has when the instance is created.
    ''' </summary>
    Sub New()

    End Sub
    ''' <summary>
    ''' Runs the caller's query, which must return caja_nro and Caja_nombre. It appends one
    ''' Cajabanco per row, and the combo shows Caja_nombre through Cajabanco.ToString. Existing
    ''' items are not cleared, so calling it twice lists every cash box twice.
    ''' </summary>
    Public Sub Llenarcaja(ByRef cbo As ComboBox, cad As String)
        Dim da As New SqlDataAdapter(cad, cadserver)
        Dim dt As New DataTable


        ' When given a connection string, Fill opens its own connection and closes it again, so no
        ' explicit Open or Close is needed here.
        da.Fill(dt)
        Dim caja As Cajabanco
        For Each Fila As DataRow In dt.Rows
            caja = New Cajabanco
            ' The field is an Integer, so a NULL caja_nro cannot be converted and stops the loop
            ' with the rows added so far left in the combo.
            caja.caja_id = Fila("caja_nro")
            caja.caja = Fila("Caja_nombre")

            cbo.Items.Add(caja)
        Next
    End Sub
    ''' <summary>
    ''' Lists only workshops whose estado is 'Activo'. The combo text is the Taller column, and the
    ''' combo is not cleared first.
    ''' </summary>
    Public Sub LlenarTaller(ByRef cbo As ComboBox)
        Dim cad As String = "Select * from V_Taller Where estado='Activo'"
        Dim da As New SqlDataAdapter(cad, cadserver)
        Dim dt As New DataTable

        da.Fill(dt)
        Dim tll As taller
        For Each Fila As DataRow In dt.Rows
            tll = New taller

            tll.m = Fila("Taller")

            cbo.Items.Add(tll)
        Next
    End Sub
    ''' <summary>
    ''' Clears the list and then adds only the first column of each row as the item text. Any
    ''' further columns the query returns are ignored.
    ''' </summary>
    Public Sub LlenarListView(ByRef lstview As ListView, cadsql As String)

        Dim da As New SqlDataAdapter(cadsql, cadserver)
        Dim dt As New DataTable

        da.Fill(dt)
        lstview.Items.Clear()
        For W As Integer = 0 To dt.Rows.Count - 1 ' Row Number  

            lstview.Items.Add(dt.Rows(W).Item(0))

        Next
    End Sub
    ''' <summary>
    ''' Lists concept names whose scope is 'PM', sorted by that single column. The combo is not
    ''' cleared first.
    ''' </summary>
    Public Sub LlenaTpActividad(ByRef cbo As ComboBox)
        Dim cad As String = "Select Concepto_Nombre from Conceptos Where Concepto_Alcance='PM' Order by 1"
        Dim da As New SqlDataAdapter(cad, cadserver)
        Dim dt As New DataTable

        da.Fill(dt)
        Dim tpact As TipoActividad
        For Each Fila As DataRow In dt.Rows
            tpact = New TipoActividad

            tpact.tpactividad = Fila("Concepto_Nombre")

            cbo.Items.Add(tpact)
        Next
    End Sub
    ''' <summary>
    ''' The caller's query must return loc_id, loc_tipoArea and loc_nombre. Each Area shows its
    ''' local name in the combo and carries the area type and id for later use.
    ''' </summary>
    Public Sub LlenarArea(ByRef xcombo As ComboBox, cad As String)
        Dim da As New SqlDataAdapter(cad, cadenasql)
        Dim dt As New DataTable

        da.Fill(dt)

        Dim area1 As Area
        For Each Fila As DataRow In dt.Rows
            area1 = New Area

            area1.loc_id = Fila("loc_id")
            area1.nomarea = Fila("loc_tipoArea")
            area1.nomlocal = Fila("loc_nombre")

            xcombo.Items.Add(area1)
        Next
    End Sub
    Public Sub LlenaUnidades(ByRef cbo As ComboBox)
        ' Bus_nro is compared as text with 'a' under the database collation, so only numbers
        ' sorting before 'a' are listed, and inoperative buses are excluded. Results are ordered
        ' by Bus_Nro, the second selected column.
        Dim cad As String = "Select Bus_id,Bus_Nro,Bus_placa from T_Buses where bus_nro<'a' And bus_estado<>'INOPERATIVO' order by 2"
        Dim da As New SqlDataAdapter(cad, cadserver)
        Dim dt As New DataTable

        da.Fill(dt)
        Dim uni As Unidad
        For Each Fila As DataRow In dt.Rows
            uni = New Unidad

            uni.id = Fila("Bus_id")
            uni.Nro = Fila("Bus_nro")
            uni.Placa = Fila("Bus_placa")

            ' The combo shows the plate, not the bus number. The id and number travel inside the
            ' item for the caller to read from SelectedItem.
            cbo.Items.Add(uni)
        Next
        ' The values are already copied into Unidad structures held by the combo, so the table and
        ' adapter are no longer needed.
        dt.Dispose()
        da.Dispose()
    End Sub
    ''' <summary>
    ''' Fills the combo with active employees whose Cargo equals Tipo, sorted by name, using a SQL
    ''' parameter rather than concatenated text. Any error is shown with its full exception text,
    ''' and items added before the failure stay in the combo.
    ''' </summary>
    Public Sub llenaEmpleado(ByRef cbo As ComboBox, Tipo As String)
        Dim cad As String
        cad = "Select emp_id,Emp_Datos from v_empleados where Cargo=@Tipo and Estado='activo' order by Emp_datos"
        Dim da As New SqlDataAdapter(cad, cadserver)
        ' A Nothing value would leave the parameter without a value and the query would fail.
        ' Passing "" instead makes it match only employees with an empty Cargo.
        da.SelectCommand.Parameters.AddWithValue("@Tipo", If(Tipo, ""))
        Dim dt As New DataTable
        Dim emple As Empleado
        Try

            da.Fill(dt)
            For Each Fila As DataRow In dt.Rows
                emple = New Empleado

                emple.id = Fila("emp_id")
                emple.Nombre = Fila("Emp_datos")

                cbo.Items.Add(emple)
            Next
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Loads every row of Turnos, showing tur_nombre. The combo is not cleared, so repeated calls
    ''' duplicate the shifts.
    ''' </summary>
    Public Sub llenaTurnos(ByRef cbo As ComboBox)
        Dim cad As String
        cad = "Select * from Turnos"
        Dim da As New SqlDataAdapter(cad, cadserver)
        Dim dt As New DataTable
        Dim turno1 As turno
        da.Fill(dt)
        For Each Fila As DataRow In dt.Rows
            turno1 = New turno

            turno1.tur_id = Fila("tur_id")
            turno1.l = Fila("tur_nombre")

            cbo.Items.Add(turno1)
        Next
    End Sub
    ''' <summary>
    ''' Lists active mineral types, replacing whatever the combo held.
    ''' </summary>
    Public Sub llenaMineral(ByRef cbo As ComboBox)
        Dim cad As String
        cad = "Select * from TPMineral where tpmin_estado='Activo'"
        Dim da As New SqlDataAdapter(cad, cadserver)
        Dim dt As New DataTable
        Dim minera As Mineral
        da.Fill(dt)
        ' The clear comes after Fill, so if the query fails the combo keeps its previous items.
        cbo.Items.Clear()

        For Each Fila As DataRow In dt.Rows
            minera = New Mineral

            minera.min_id = Fila("tpmin_id")
            minera.k = Fila("tpmin_nombre")

            cbo.Items.Add(minera)
        Next
    End Sub
    ''' <summary>
    ''' Loads all activity types, showing tpact_nombre and carrying tpact_id, and replaces the
    ''' combo's earlier contents.
    ''' </summary>
    Public Sub llenaActividad(ByRef cbo As ComboBox)
        Dim cad As String
        cad = "Select * from TPActividadIxneno"
        Dim da As New SqlDataAdapter(cad, cadserver)
        Dim dt As New DataTable
        Dim perbr As Actividad
        da.Fill(dt)
        cbo.Items.Clear()

        For Each Fila As DataRow In dt.Rows
            perbr = New Actividad

            perbr.act_id = Fila("tpact_id")
            perbr.actividad = Fila("tpact_nombre")

            cbo.Items.Add(perbr)
        Next
    End Sub
    ''' <summary>
    ''' Runs a stored procedure and binds the result to the grid. The SqlParameter objects
    ''' themselves go into the command, and a parameter can belong to only one command's collection,
    ''' so callers need a fresh list for each call. On error the grid keeps its previous data
    ''' source.
    ''' </summary>
    Public Sub LLenarGridview2(ByRef Dgv1 As DataGridView, storedProcedure As String, parametros As List(Of SqlParameter))
        Try
            Using conn As New SqlConnection(cadserver)
                Using cmd As New SqlCommand(storedProcedure, conn)
                    cmd.CommandType = CommandType.StoredProcedure

                    ' Agregar parámetros si los hay
                    If parametros IsNot Nothing Then
                        For Each param As SqlParameter In parametros
                            cmd.Parameters.Add(param)
                        Next
                    End If

                    ' Ejecutar y llenar DataTable
                    Dim da As New SqlDataAdapter(cmd)
                    Dim dt As New DataTable()
                    ' The adapter opens and closes the connection around Fill, so conn is never
                    ' opened explicitly.
                    da.Fill(dt)

                    ' Asignar número de registros
                    registrosGrilla = dt.Rows.Count

                    ' Asignar DataSource de forma segura
                    Dgv1.DataSource = dt
                End Using
            End Using
        Catch ex As Exception
            MsgBox("Error al llenar el DataGridView: " & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub


    ''' <summary>
    ''' Runs the login query and copies the first matching row into the session variables, returning
    ''' True. The query must return at least nine columns in a fixed order. Extra parameters are
    ''' appended as-is, so the same reuse rule as for stored procedures applies. Query errors are
    ''' not caught and reach the caller.
    ''' </summary>
    Public Function ValidaUser(ByVal cadsql As String, Optional parametros As List(Of SqlParameter) = Nothing) As Boolean
        Dim da As New SqlClient.SqlDataAdapter(cadsql, cadenasql)
        Dim dt As New DataTable
        If parametros IsNot Nothing Then da.SelectCommand.Parameters.AddRange(parametros.ToArray)

        da.Fill(dt)

        If dt.Rows.Count > 0 Then
            ' Columns are read by position: 0 user id, 1 user name, 3 location id, 4 location
            ' name, then 5 to 8 into xcopera, xnivel, xnivel2 and emp_id. Column 2 is not used.
            xus_id = dt.Rows(0).Item(0)
            Xus = dt.Rows(0).Item(1)
            xloc_id = dt.Rows(0).Item(3)
            xlocal = dt.Rows(0).Item(4)
            xcopera = dt.Rows(0).Item(5)
            xnivel = dt.Rows(0).Item(6)
            xnivel2 = dt.Rows(0).Item(7)
            emp_id = dt.Rows(0).Item(8)

            Return True
        Else
            ' Only these four values are reset when no row matches. xcopera, xnivel, xnivel2 and
            ' emp_id keep whatever an earlier successful call stored.
            xus_id = 0
            Xus = ""
            xloc_id = 0
            xlocal = ""
            Return False

        End If
    End Function
    ''' <summary>
    ''' Binds the rows of any SELECT to the grid and records their count in registrosGrilla.
    ''' </summary>
    Public Sub LLenarGridview(ByRef Dgv1 As DataGridView, cadsql As String)

        Dim da As New SqlDataAdapter(cadsql, cadserver)
        Dim dt As New DataTable
        Dim n As Integer = 0


        ' Fill runs outside the Try block, so a failing query is raised to the caller rather than
        ' shown in a message box.
        da.Fill(dt)
        registrosGrilla = dt.Rows.Count
        Dgv1.DataSource = dt

        Try
            If dt.Rows.Count <> 0 Then
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Runs a statement that returns no rows. Open happens before the Try block, so a connection
    ''' failure reaches the caller, while an execution error is only shown in a message box. The
    ''' Finally block closes the connection in both cases.
    ''' </summary>
    Public Sub GuardarDatos(Cadsql As String)

        Dim conexion As New SqlConnection With {.ConnectionString = cadserver}
        conexion.Open()

        Dim cmd As New SqlCommand With {.CommandText = Cadsql, .Connection = conexion}

        Try
            Dim resultado As Integer = cmd.ExecuteNonQuery
            If (resultado) Then
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            conexion.Close()
        End Try

    End Sub
    ''' <summary>
    ''' The connection is always new and therefore closed, so it is always opened here. Errors are
    ''' not caught and reach the caller, but the connection is still closed.
    ''' </summary>
    Public Sub actualizaDato(sql As String)
        Dim con As New SqlConnection(cadserver)
        If con.State = ConnectionState.Closed Then
            con.Open()
        End If
        Dim cmd As SqlCommand
        cmd = New SqlCommand(sql, con)
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
    End Sub
    ''' <summary>
    ''' The command keeps the default Text type, so a procedure must be called through EXEC in the
    ''' text. It returns True only when at least one row was affected. If the batch uses SET NOCOUNT
    ''' ON, ExecuteNonQuery reports -1 and the result is False even on success.
    ''' </summary>
    Public Function actualizaQueryProcedure(sql As String) As Boolean
        Dim res = False
        Dim conexion As SqlConnection = Nothing
        Try
            conexion = New SqlConnection(cadserver)
            If conexion.State = System.Data.ConnectionState.Closed Then conexion.Open()
            Dim cmd As New SqlCommand(sql, conexion)
            If cmd.ExecuteNonQuery() > 0 Then
                res = True
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            If conexion IsNot Nothing Then conexion.Close()
            ' This also closes the shared Cn, which may have been left open by actualizaDato2.
            Cn.Close()
        End Try
        Return res
    End Function
    ''' <summary>
    ''' Same steps and result as actualizaQueryProcedure: True only when the statement reports more
    ''' than zero affected rows. Errors are shown and turned into False.
    ''' </summary>
    Public Function actualizaQuery(sql As String) As Boolean
        Dim res = False
        Dim conexion As SqlConnection = Nothing
        Try
            conexion = New SqlConnection(cadserver)
            If conexion.State = System.Data.ConnectionState.Closed Then conexion.Open()
            Dim cmd As New SqlCommand(sql, conexion)
            If cmd.ExecuteNonQuery() > 0 Then
                res = True
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            If conexion IsNot Nothing Then conexion.Close()
            Cn.Close()
        End Try
        Return res
    End Function
    ''' <summary>
    ''' Returns the first column of the first row as text, using the shared Cn. Cn is opened if
    ''' needed and left open afterwards. No return type is declared, so callers get an Object. When
    ''' the query returns no rows, ExecuteScalar gives Nothing and so does this function.
    ''' </summary>
    Public Function actualizaDato2(sql As String)
        If Cn.State = ConnectionState.Closed Then
            Cn.Open()
        End If
        Dim cmd As SqlCommand
        cmd = New SqlCommand(sql, Cn)
        actualizaDato2 = CStr(cmd.ExecuteScalar())
    End Function
    ' Ejecutar procedimiento almacenado SIN parámetros de salida
    Public Sub EjecutarSP(storedProcedure As String, parametros As List(Of SqlParameter))
        ' The outcome is only shown to the user, never returned, so a caller cannot tell success
        ' from failure. The parameter objects are added directly, so a list can serve one call
        ' only.
        Try
            Using conn As New SqlConnection(cadserver)
                Using cmd As New SqlCommand(storedProcedure, conn)
                    cmd.CommandType = CommandType.StoredProcedure

                    ' Agregar parámetros
                    If parametros IsNot Nothing Then
                        For Each param As SqlParameter In parametros
                            cmd.Parameters.Add(param)
                        Next
                    End If

                    ' Abrir conexión y ejecutar
                    conn.Open()
                    ' A positive count gets the success message. Zero, or -1 from a procedure
                    ' using SET NOCOUNT ON, gets the "no rows" warning even when the procedure did
                    ' its work.
                    Dim resultado As Integer = cmd.ExecuteNonQuery()

                    If resultado > 0 Then
                        MsgBox("Operación realizada correctamente.", MsgBoxStyle.Information)
                    Else
                        MsgBox("No se afectaron registros. Verifica las condiciones del SP.", MsgBoxStyle.Exclamation)
                    End If
                End Using
            End Using

        Catch ex As SqlException
            ' The SQL error number, message, procedure name and line inside the procedure are
            ' shown together to help locate the failing statement.
            Dim mensaje As String = "Error SQL: " & ex.Number & vbCrLf &
                                "Mensaje: " & ex.Message & vbCrLf &
                                "Procedimiento: " & ex.Procedure & vbCrLf &
                                "Línea: " & ex.LineNumber
            MsgBox(mensaje, MsgBoxStyle.Critical)

        Catch ex As Exception
            MsgBox("Error general: " & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    ' Ejecutar procedimiento almacenado CON parámetros de salida
    Public Sub EjecutarSPOutput(storedProcedure As String, parametros As List(Of SqlParameter))
        ' Because the caller's own SqlParameter instances are added to the command, any Output or
        ' InputOutput values the procedure sets can be read back from that same list once this
        ' returns.
        Try
            Using conn As New SqlConnection(cadserver)
                Using cmd As New SqlCommand(storedProcedure, conn)
                    cmd.CommandType = CommandType.StoredProcedure

                    ' Agregar parámetros
                    If parametros IsNot Nothing Then
                        For Each param As SqlParameter In parametros
                            cmd.Parameters.Add(param)
                        Next
                    End If

                    ' Ejecutar
                    conn.Open()
                    cmd.ExecuteNonQuery()
                    ' Success is reported whenever execution does not throw, regardless of how
                    ' many rows were affected.
                    MsgBox("Operación realizada correctamente.", MsgBoxStyle.Information)
                End Using
            End Using

        Catch ex As SqlException
            Dim mensaje = "Error SQL: " & ex.Number & vbCrLf &
                      "Mensaje: " & ex.Message & vbCrLf &
                      "Procedimiento: " & ex.Procedure & vbCrLf &
                      "Línea: " & ex.LineNumber
            MsgBox(mensaje, MsgBoxStyle.Critical)

        Catch ex As Exception
            MsgBox("Error general: " & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub


    ' Ejecutar procedimiento almacenado y obtener un valor (ID) directamente
    Public Function EjecutarSPyObtenerID(storedProcedure As String, parametros As List(Of SqlParameter)) As Integer
        ' Three outcomes: an exception leaves -1; no row, NULL or a non-numeric scalar gives 0;
        ' otherwise the number itself. For example, a scalar of 57 returns 57, and a value too
        ' large for Integer overflows inside the Try and returns -1.
        Dim idGenerado As Integer = -1

        Try
            Using conn As New SqlConnection(cadserver)
                Using cmd As New SqlCommand(storedProcedure, conn)
                    cmd.CommandType = CommandType.StoredProcedure

                    ' Agregar parámetros
                    If parametros IsNot Nothing Then
                        For Each param As SqlParameter In parametros
                            cmd.Parameters.Add(param)
                        Next
                    End If

                    ' Ejecutar y obtener el resultado escalar
                    conn.Open()
                    Dim resultado = cmd.ExecuteScalar()

                    If resultado IsNot Nothing AndAlso IsNumeric(resultado) Then
                        idGenerado = Convert.ToInt32(resultado)
                    Else
                        idGenerado = 0
                    End If
                End Using
            End Using

        Catch ex As SqlException
            MsgBox("Error SQL: " & ex.Number & vbCrLf &
               "Mensaje: " & ex.Message & vbCrLf &
               "Procedimiento: " & ex.Procedure & vbCrLf &
               "Línea: " & ex.LineNumber, MsgBoxStyle.Critical)

        Catch ex As Exception
            MsgBox("Error general: " & ex.Message, MsgBoxStyle.Critical)
        End Try

        Return idGenerado
    End Function

    ''' <summary>
    ''' Reads the first cell as a Double. No rows, a NULL (whose ToString is "") or a blank string
    ''' all give 0. Text that is not a number makes CDbl throw to the caller. For example, "12.5"
    ''' gives 12.5.
    ''' </summary>
    Public Function buscarDato(cadsql As String) As Double
        Dim da As New SqlDataAdapter(cadsql, cadserver)
        Dim dt As New DataTable

        da.Fill(dt)

        If dt.Rows.Count > 0 Then
            buscarDato = If(dt.Rows(0).Item(0).ToString.Trim = "", 0, CDbl(dt.Rows(0).Item(0).ToString))
        Else
            buscarDato = 0
        End If

    End Function

    ''' <summary>
    ''' Binds the combo to the whole table, showing column 1 and using column 0 as SelectedValue.
    ''' The query therefore needs at least two columns, or Columns.Item(1) throws.
    ''' </summary>
    Public Sub LlenarCBO2(ByRef combo As ComboBox, cadsql As String)

        Dim da As New SqlDataAdapter(cadsql, cadserver)
        Dim dt As New DataTable

        da.Fill(dt)

        combo.DataSource = dt

        combo.DisplayMember = dt.Columns.Item(1).ColumnName
        combo.ValueMember = dt.Columns.Item(0).ColumnName

    End Sub
    ''' <summary>
    ''' Clears the combo and adds only the first column of each row as plain strings, so no id
    ''' travels with the items.
    ''' </summary>
    Public Sub LlenarCBO(ByRef combo As ComboBox, cadsql As String)
        Dim X As Integer
        Dim da As New SqlDataAdapter(cadsql, cadserver)
        Dim dt As New DataTable
        Dim cad As String
        da.Fill(dt)
        combo.Items.Clear()
        For X = 0 To dt.Rows.Count - 1
            cad = dt.Rows(X).Item(0)
            combo.Items.Add(cad)
        Next
    End Sub
    ''' <summary>
    ''' Clears the list box and adds the first column of each row.
    ''' </summary>
    Public Sub LlenarLST(ByRef lista As ListBox, cadsql As String)

        Dim X As Integer
        Dim da As New SqlDataAdapter(cadsql, cadserver)
        Dim dt As New DataTable
        da.Fill(dt)
        lista.Items.Clear()
        For X = 0 To dt.Rows.Count - 1
            lista.Items.Add(dt.Rows(X).Item(0))
        Next

    End Sub
    ''' <summary>
    ''' Clears the checked list and adds the first column of each row, all unchecked.
    ''' </summary>
    Public Sub Llenarchklst(ByRef chklist As CheckedListBox, cadsql As String)
        Dim X As Integer
        Dim da As New SqlDataAdapter(cadsql, cadserver)
        Dim dt As New DataTable
        da.Fill(dt)
        chklist.Items.Clear()
        For X = 0 To dt.Rows.Count - 1
            chklist.Items.Add(dt.Rows(X).Item(0))
        Next
    End Sub
    ''' <summary>
    ''' Val reads only the leading numeric part, so "123abc" gives 123 and "abc" or "" gives 0. The
    ''' Double is then rounded to Long to the nearest even value, so 12.5 becomes 12 and 13.5
    ''' becomes 14.
    ''' </summary>
    Public Function buscarCodigo(cadsql As String) As Long
        Dim da As New SqlDataAdapter(cadsql, cadserver)
        Dim dt As New DataTable
        da.Fill(dt)
        If dt.Rows.Count > 0 Then
            buscarCodigo = Val((dt.Rows(0).Item(0).ToString))
        Else
            buscarCodigo = 0
        End If
    End Function
    ''' <summary>
    ''' Returns the first cell plus one, so 41 gives 42. The default of 1 applies only when no row
    ''' comes back. A single row holding NULL gives an empty string, which CDbl cannot convert, so
    ''' the call throws.
    ''' </summary>
    Public Function generarCodigo(cadsql As String) As Long
        Dim da As New SqlDataAdapter(cadsql, cadserver)
        Dim dt As New DataTable
        da.Fill(dt)
        If dt.Rows.Count > 0 Then
            generarCodigo = CDbl(dt.Rows(0).Item(0).ToString) + 1
        Else
            generarCodigo = 1
        End If
    End Function
    ''' <summary>
    ''' Returns the first cell as text: "" for NULL, and the string "0" when there are no rows.
    ''' </summary>
    Public Function buscarDatostr(cadsql As String) As String
        Dim da As New SqlDataAdapter(cadsql, cadenasql)
        Dim dt As New DataTable
        da.Fill(dt)
        If dt.Rows.Count > 0 Then
            buscarDatostr = dt.Rows(0).Item(0).ToString
        Else
            buscarDatostr = CStr(0)
        End If
    End Function
    ''' <summary>
    ''' Hands the caller the grid's current data source object itself, not a copy. The result is
    ''' Nothing if the grid is unbound, and the conversion fails if the source is not a DataTable.
    ''' </summary>
    Public Sub verDatosDT(ByRef dt As DataTable, ByRef grilla As DataGridView)
        dt = grilla.DataSource
    End Sub
    ''' <summary>
    ''' Uses the shared Cn. Fill opens and recloses it when it is closed, but leaves it open if
    ''' actualizaDato2 left it that way.
    ''' </summary>
    Public Sub verDatos(ByRef grilla As DataGridView, ByRef cadsql As String)

        Dim da As New SqlDataAdapter(cadsql, Cn)
        Dim dt As New DataTable
        da.Fill(dt)
        grilla.DataSource = dt

    End Sub

    ''' <summary>
    ''' Returns the first cell as an untyped Object (a NULL arrives as DBNull), or 0 when there are
    ''' no rows.
    ''' </summary>
    Public Function buscarid(ByVal sql As String)
        Dim da As New SqlDataAdapter(sql, Cn)
        Dim dt As New DataTable
        da.Fill(dt)
        If dt.Rows.Count > 0 Then
            buscarid = dt.Rows(0).Item(0)
        Else
            buscarid = 0
        End If
    End Function
    ''' <summary>
    ''' Returns the raw result table for callers that process rows themselves.
    ''' </summary>
    Public Function LlenarDT(cadsql As String) As DataTable
        Dim da As New SqlDataAdapter(cadsql, cadserver)
        Dim dt As New DataTable
        da.Fill(dt)
        Return dt
    End Function
    ''' <summary>
    ''' The chart needs a series named "Mes del año", whose points are cleared first. Columns 4 to
    ''' 15 of the first row become January to December in order, and columns 0 to 3 are ignored.
    ''' With no rows, twelve zero bars are drawn, so the axis always shows the full year.
    ''' </summary>
    Public Function generarGraficaBarras(ByRef Dgv1 As System.Windows.Forms.DataVisualization.Charting.Chart, cadsql As String) As Double
        Dim da As New SqlDataAdapter(cadsql, cadserver)
        Dim dt As New DataTable
        Dim dt1 As DataTable
        Dim dv1 As DataView
        Dim X As Integer
        da.Fill(dt)
        Dgv1.Series("Mes del año").Points.Clear()
        If dt.Rows.Count > 0 Then
            'SI EXISTEN MESES COMPLETOS EN LLECTURAS
            dt1 = New DataTable
            ' Columns added with a name only are String columns, so both month and amount are
            ' stored as text.
            dt1.Columns.Add("Meses")
            dt1.Columns.Add("monto")
            Dim obj As DataRow

            obj = dt1.NewRow
            obj("Meses") = "Enero"
            ' Str formats a non-negative number with a leading space, so 1500 is stored as "
            ' 1500".
            obj("monto") = Str(dt.Rows(0).Item(4).ToString)
            dt1.Rows.Add(obj)

            obj = dt1.NewRow
            obj("Meses") = "Febrero"
            obj("monto") = Str(dt.Rows(0).Item(5).ToString)
            dt1.Rows.Add(obj)

            obj = dt1.NewRow
            obj("Meses") = "Marzo"
            obj("monto") = Str(dt.Rows(0).Item(6).ToString)
            dt1.Rows.Add(obj)

            obj = dt1.NewRow
            obj("Meses") = "Abril"
            obj("monto") = Str(dt.Rows(0).Item(7).ToString)
            dt1.Rows.Add(obj)

            obj = dt1.NewRow
            obj("Meses") = "Mayo"
            obj("monto") = Str(dt.Rows(0).Item(8).ToString)
            dt1.Rows.Add(obj)

            obj = dt1.NewRow
            obj("Meses") = "Junio"
            obj("monto") = Str(dt.Rows(0).Item(9).ToString)
            dt1.Rows.Add(obj)
            obj = dt1.NewRow
            obj("Meses") = "Julio"
            obj("monto") = Str(dt.Rows(0).Item(10).ToString)
            dt1.Rows.Add(obj)
            obj = dt1.NewRow
            obj("Meses") = "Agosto"
            obj("monto") = Str(dt.Rows(0).Item(11).ToString)
            dt1.Rows.Add(obj)
            obj = dt1.NewRow
            obj("Meses") = "Setiembre"
            obj("monto") = Str(dt.Rows(0).Item(12).ToString)
            dt1.Rows.Add(obj)
            obj = dt1.NewRow
            obj("Meses") = "Octubre"
            obj("monto") = Str(dt.Rows(0).Item(13).ToString)
            dt1.Rows.Add(obj)
            obj = dt1.NewRow
            obj("Meses") = "Noviembre"
            obj("monto") = Str(dt.Rows(0).Item(14).ToString)
            dt1.Rows.Add(obj)
            obj = dt1.NewRow
            obj("Meses") = "Diciembre"
            obj("monto") = Str(dt.Rows(0).Item(15).ToString)
            dt1.Rows.Add(obj)
            ' The view has no sort or filter, so it keeps insertion order and the points come out
            ' January first.
            dv1 = New DataView(dt1)
            For X = 0 To dv1.Count - 1
                Dgv1.Series("Mes del año").Points.AddXY(dv1.Item(X).Item("Meses"), dv1.Item(X).Item("monto"))
            Next
        Else
            'MUESTRA LOS 12 MESES DEL AÑO en cero 0
            dt1 = New DataTable
            ' No row returned: every month is set to "0.00".
            dt1.Columns.Add("Meses")
            dt1.Columns.Add("monto")
            Dim obj As DataRow

            obj = dt1.NewRow
            obj("Meses") = "Enero"
            obj("monto") = "0.00"
            dt1.Rows.Add(obj)

            obj = dt1.NewRow
            obj("Meses") = "Febrero"
            obj("monto") = "0.00"
            dt1.Rows.Add(obj)

            obj = dt1.NewRow
            obj("Meses") = "Marzo"
            obj("monto") = "0.00"
            dt1.Rows.Add(obj)

            obj = dt1.NewRow
            obj("Meses") = "Abril"
            obj("monto") = "0.00"
            dt1.Rows.Add(obj)

            obj = dt1.NewRow
            obj("Meses") = "Mayo"
            obj("monto") = "0.00"
            dt1.Rows.Add(obj)

            obj = dt1.NewRow
            obj("Meses") = "Junio"
            obj("monto") = "0.00"
            dt1.Rows.Add(obj)
            obj = dt1.NewRow
            obj("Meses") = "Julio"
            obj("monto") = "0.00"
            dt1.Rows.Add(obj)
            obj = dt1.NewRow
            obj("Meses") = "Agosto"
            obj("monto") = "0.00"
            dt1.Rows.Add(obj)
            obj = dt1.NewRow
            obj("Meses") = "Setiembre"
            obj("monto") = "0.00"
            dt1.Rows.Add(obj)
            obj = dt1.NewRow
            obj("Meses") = "Octubre"
            obj("monto") = "0.00"
            dt1.Rows.Add(obj)
            obj = dt1.NewRow
            obj("Meses") = "Noviembre"
            obj("monto") = "0.00"
            dt1.Rows.Add(obj)
            obj = dt1.NewRow
            obj("Meses") = "Diciembre"
            obj("monto") = "0.00"
            dt1.Rows.Add(obj)

            dv1 = New DataView(dt1)
            For X = 0 To dv1.Count - 1
                Dgv1.Series("Mes del año").Points.AddXY(dv1.Item(X).Item("Meses"), dv1.Item(X).Item("monto"))
            Next
        End If
    End Function
    ''' <summary>
    ''' Same pattern as generarGraficaBarras, using the series "Areas Taller". Columns 4 to 7 of the
    ''' first row become Carroceria, Electrica, Mecanica and Pintura. With no rows, the four bars
    ''' are drawn at zero.
    ''' </summary>
    Public Function generarGraficaBarrasAreas(ByRef Dgv1 As System.Windows.Forms.DataVisualization.Charting.Chart, cadsql As String) As Double
        Dim da As New SqlDataAdapter(cadsql, cadserver)
        Dim dt As New DataTable
        Dim dt1 As DataTable
        Dim dv1 As DataView
        Dim X As Integer
        da.Fill(dt)
        Dgv1.Series("Areas Taller").Points.Clear()
        If dt.Rows.Count > 0 Then
            dt1 = New DataTable
            dt1.Columns.Add("Areas Taller")
            dt1.Columns.Add("monto")
            Dim obj As DataRow

            obj = dt1.NewRow
            obj("Areas Taller") = "Carroceria"
            obj("monto") = Str(dt.Rows(0).Item(4).ToString)
            dt1.Rows.Add(obj)

            obj = dt1.NewRow
            obj("Areas Taller") = "Electrica"
            obj("monto") = Str(dt.Rows(0).Item(5).ToString)
            dt1.Rows.Add(obj)

            obj = dt1.NewRow
            obj("Areas Taller") = "Mecanica"
            obj("monto") = Str(dt.Rows(0).Item(6).ToString)
            dt1.Rows.Add(obj)

            obj = dt1.NewRow
            obj("Areas Taller") = "Pintura"
            obj("monto") = Str(dt.Rows(0).Item(7).ToString)
            dt1.Rows.Add(obj)

            dv1 = New DataView(dt1)
            For X = 0 To dv1.Count - 1
                Dgv1.Series("Areas Taller").Points.AddXY(dv1.Item(X).Item("Areas Taller"), dv1.Item(X).Item("monto"))
            Next
        Else
            ' No row returned: each area gets "0.00" so all four categories still appear.
            dt1 = New DataTable
            dt1.Columns.Add("Areas Taller")
            dt1.Columns.Add("monto")
            Dim obj As DataRow

            obj = dt1.NewRow
            obj("Areas Taller") = "Carroceria"
            obj("monto") = "0.00"
            dt1.Rows.Add(obj)

            obj = dt1.NewRow
            obj("Areas Taller") = "Electrica"
            obj("monto") = "0.00"
            dt1.Rows.Add(obj)

            obj = dt1.NewRow
            obj("Areas Taller") = "Mecanica"
            obj("monto") = "0.00"
            dt1.Rows.Add(obj)

            obj = dt1.NewRow
            obj("Areas Taller") = "Pintura"
            obj("monto") = "0.00"
            dt1.Rows.Add(obj)

            dv1 = New DataView(dt1)
            For X = 0 To dv1.Count - 1
                Dgv1.Series("Areas Taller").Points.AddXY(dv1.Item(X).Item("Areas Taller"), dv1.Item(X).Item("monto"))
            Next
        End If
    End Function
    ''' <summary>
    ''' Shared, so it can run without an instance. The query must return columns named ID and
    ''' Nombre. Any error, including a NULL ID or a duplicate ID rejected by Add, is shown in a
    ''' message box and leaves the dictionary holding the rows read up to that point.
    ''' </summary>
    Public Shared Sub LlenarDiccionarioDesdeSQL(diccionario As Dictionary(Of Integer, String), consultaSQL As String)
        ' Limpiar el diccionario antes de llenarlo con nuevos datos.
        diccionario.Clear()

        ' Establecer la conexión a la base de datos SQL Server.
        Dim conn As New SqlClient.SqlConnection(cadenasql)
        Dim cmd As New SqlClient.SqlCommand(consultaSQL, conn)

        Try
            ' Abrir la conexión a la base de datos.
            conn.Open()

            ' Ejecutar la consulta y obtener los datos en un DataReader.
            Dim reader As SqlClient.SqlDataReader = cmd.ExecuteReader()

            ' Iterar a través de los datos y agregarlos al diccionario.
            While reader.Read()
                ' Convert.ToInt32 accepts any numeric ID type but throws on NULL.
                Dim llave As Integer = Convert.ToInt32(reader("ID"))
                Dim valor As String = reader("Nombre").ToString()
                diccionario.Add(llave, valor)
            End While

        Catch ex As Exception
            ' Manejar cualquier error que pueda ocurrir al ejecutar la consulta.
            MessageBox.Show("Error: " & ex.Message)
        Finally
            ' Cerrar la conexión a la base de datos.
            conn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Puts only the names in the combo. The matching ID is recovered later from the selected text
    ''' through IDCombos with the same dictionary.
    ''' </summary>
    Public Shared Sub LlenarCombosDic(nombreCombo As String, diccionario As Dictionary(Of Integer, String), combo As ComboBox)
        combo.Items.Clear()
        ' Agrega solo los valores del diccionario al combo.
        For Each valor As String In diccionario.Values
            combo.Items.Add(valor)
        Next
    End Sub
    ''' <summary>
    ''' Linear search for the first entry whose name equals the text. For example, with {3:"Lima",
    ''' 7:"Cusco"}, "Cusco" returns 7 and "Quito" returns -1. Duplicate names return the first one
    ''' enumerated.
    ''' </summary>
    Public Function IDCombos(diccionario As Dictionary(Of Integer, String), valorABuscar As String) As Integer
        For Each kvp As KeyValuePair(Of Integer, String) In diccionario
            If kvp.Value = valorABuscar Then
                Return kvp.Key
            End If
        Next

        ' Si no se encontró el valor, se devuelve -1.
        Return -1
    End Function
    ''' <summary>
    ''' Copies the grid into the worksheet, with headers in row 1 and data from row 2. Screen
    ''' updating, automatic calculation and events are turned off during the copy and restored in
    ''' Finally even if the copy fails.
    ''' </summary>
    Public Sub ExportarGridAHoja(dgv As DataGridView, ws As Excel.Worksheet)
        Dim app As Excel.Application = ws.Application

        app.ScreenUpdating = False
        app.Calculation = Excel.XlCalculation.xlCalculationManual
        app.EnableEvents = False

        Try
            ' Rows.Count includes the grid's blank new-row line when the grid allows adding rows,
            ' and that line is exported too.
            Dim rowCount As Integer = dgv.Rows.Count
            Dim colCount As Integer = dgv.Columns.Count

            ' Encabezados
            For c As Integer = 0 To colCount - 1
                ws.Cells(1, c + 1).Value = dgv.Columns(c).HeaderText
            Next
            ws.Rows(1).Font.Bold = True

            ' Datos
            Dim data(rowCount - 1, colCount - 1) As Object
            ' All values go into one 2D array so the sheet is written with a single Range
            ' assignment instead of one interop call per cell.
            For r As Integer = 0 To rowCount - 1
                For c As Integer = 0 To colCount - 1
                    Dim val As Object = dgv.Rows(r).Cells(c).Value
                    If val IsNot Nothing Then
                        ' Dates stay dates and numeric values become Doubles, so Excel stores them
                        ' as numbers rather than text. A numeric string such as "0123" becomes 123
                        ' and loses its leading zero. A DBNull cell becomes "".
                        If TypeOf val Is DateTime Then
                            data(r, c) = CDate(val)
                        ElseIf IsNumeric(val) Then
                            data(r, c) = Convert.ToDouble(val)
                        Else
                            data(r, c) = val.ToString()
                        End If
                    Else
                        data(r, c) = ""
                    End If
                Next
            Next

            Dim startRange As Excel.Range = ws.Cells(2, 1)
            ' The +1 skips the header row, so 3 rows by 4 columns fill A2:D4, exactly the array's
            ' size.
            Dim endRange As Excel.Range = ws.Cells(rowCount + 1, colCount)
            Dim targetRange As Excel.Range = ws.Range(startRange, endRange)
            targetRange.Value = data

            ' AutoFit runs after the data is written so widths fit the final contents.
            ws.Columns.AutoFit()

        Finally
            app.ScreenUpdating = True
            app.Calculation = Excel.XlCalculation.xlCalculationAutomatic
            app.EnableEvents = True
        End Try
    End Sub

    ''' <summary>
    ''' Combo item for a bus. ToString returns the plate, which is the text shown. These items are
    ''' structures, so a value taken from SelectedItem is a copy, and changing it does not alter the
    ''' item in the combo.
    ''' </summary>
    Public Structure Unidad
        Public id As Long
        Public Nro As String
        Public Placa As String
        Public Overrides Function ToString() As String
            Return Placa
        End Function
    End Structure
    ''' <summary>
    ''' Combo item for an employee. The name is shown and the id is carried alongside.
    ''' </summary>
    Public Structure Empleado
        Public id As Long
        Public Nombre As String
        Public Overrides Function ToString() As String
            Return Nombre
        End Function
    End Structure
    ''' <summary>
    ''' Combo item for a location. nomlocal is shown, and loc_id and nomarea are carried for the
    ''' caller.
    ''' </summary>
    Public Structure Area
        Public loc_id As Long
        Public nomlocal As String
        Public nomarea As String
        Public Overrides Function ToString() As String
            Return nomlocal
        End Function
    End Structure
    ''' <summary>
    ''' Holds a user id and name. ToString returns xusuario, so that is the text a list shows.
    ''' </summary>
    Public Structure Usuario
        Public us_id As Integer
        Public xusuario As String
        Public Overrides Function ToString() As String
            Return xusuario
        End Function
    End Structure
    ''' <summary>
    ''' Combo item for a mineral type. ToString returns k, the tpmin_nombre text, and min_id holds
    ''' tpmin_id.
    ''' </summary>
    Public Structure Mineral
        Public min_id As Long
        Public k As String
        Public Overrides Function ToString() As String
            Return k
        End Function
    End Structure
    ''' <summary>
    ''' Combo item for a shift. ToString returns l, the tur_nombre text, alongside tur_id.
    ''' </summary>
    Public Structure turno
        Public tur_id As Integer
        Public l As String
        Public Overrides Function ToString() As String
            Return l
        End Function
    End Structure
    ''' <summary>
    ''' Combo item for an activity. The name from tpact_nombre is shown and act_id is carried.
    ''' </summary>
    Public Structure Actividad
        Public act_id As Integer
        Public actividad As String
        Public Overrides Function ToString() As String
            Return actividad
        End Function
    End Structure
    ''' <summary>
    ''' Combo item holding only a concept name, which is also its display text.
    ''' </summary>
    Public Structure TipoActividad
        Public tpactividad As String
        Public Overrides Function ToString() As String
            Return tpactividad
        End Function
    End Structure
    ''' <summary>
    ''' Combo item holding only the workshop text m, which ToString returns.
    ''' </summary>
    Public Structure taller
        Public m As String
        Public Overrides Function ToString() As String
            Return m
        End Function
    End Structure
    ''' <summary>
    ''' Combo item for a cash box. The name is shown and caja_id is carried.
    ''' </summary>
    Public Structure Cajabanco
        Public caja_id As Integer
        Public caja As String
        Public Overrides Function ToString() As String
            Return caja
        End Function
    End Structure
End Class
