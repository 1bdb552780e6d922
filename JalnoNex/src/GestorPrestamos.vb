Imports System.IO
Imports System.Text
Public Class GestorPrestamos

    Dim d_programa As String = My.Application.Info.DirectoryPath & "\"
    Dim d_prestamos As String = d_programa & "prestamos\"
    Dim f_prestamos As String = d_prestamos & "ListaPrestamos.ini"
    Dim f_prestamos_terminados As String = d_prestamos & "ListaPrestamosTerminados.ini"

    Public V_DEVUELTO As String = "terminado"
    Public V_PENDIENTE As String = "pendiente"
    Private COL_ESTADO As Integer = 4
    Private HOY As String = ""

    Public SeHanRealizadoCambios As Boolean = False

    Private Sub GestorPrestamos_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        actualizar_prestamos(False)
    End Sub

    Private Sub GestorPrestamos_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            c3.ReadOnly = False
            c4.ReadOnly = False
        Catch ex As Exception
        End Try
        Try
            HOY = Now.Date
            Dim aux_arr() As String = HOY.Split(" ")
            HOY = aux_arr(0)
        Catch ex As Exception
            HOY = Now.Date
        End Try
        tcontrol.Enabled = True
        cargar_prestamos(False)
    End Sub

    Public Sub btn_actualizar(ByVal e1 As Boolean, ByVal e2 As Boolean)
        actualizar_prestamos(e1)
        cargar_prestamos(e2)
    End Sub

    Public Sub crear_dirs()
        My.Computer.FileSystem.CreateDirectory(d_prestamos)
    End Sub

    Public Sub actualizar_prestamos(Optional ByVal avisar As Boolean = True)
        Dim fila As Integer = 0
        Dim sep As String = "|"
        Try
            Dim wt As New StreamWriter(f_prestamos, False, System.Text.Encoding.Default)
            Dim wt_done As New StreamWriter(f_prestamos_terminados, False, System.Text.Encoding.Default)
            While fila < lista.Rows.Count
                Dim c_titulo As String = lista.Item(c1.Index, fila).Value
                Dim c_prestada As String = lista.Item(c2.Index, fila).Value
                Dim c_fecha_in As String = lista.Item(c3.Index, fila).Value
                Dim c_fecha_out As String = lista.Item(c4.Index, fila).Value
                Dim c_estado As String = lista.Rows(fila).Cells(COL_ESTADO).Value.ToString.ToLower
                Dim c_valor As String = Nothing
                If c_estado = V_DEVUELTO Then
                    c_valor = V_DEVUELTO
                    wt_done.WriteLine(c_titulo & sep & c_prestada & sep & c_fecha_in & sep & c_fecha_out & sep & c_valor)
                Else
                    c_valor = V_PENDIENTE
                    wt.WriteLine(c_titulo & sep & c_prestada & sep & c_fecha_in & sep & c_fecha_out & sep & c_valor)
                End If
                fila += 1
            End While
            wt_done.Close()
            wt.Close()
            If avisar Then
                Dim ven As New info_avanzada
                ven.aviso_extendido(main.TIPO_AVISO.DONE, "Lista de prestamos actualizada")
                If ven.ShowDialog() = Windows.Forms.DialogResult.Yes Then
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Public Sub cargar_prestamos(ByVal avisar As Boolean)
        crear_dirs()
        lista.Rows.Clear()
        Try
            Dim sep As String = "|"
            Dim rd As New StreamReader(f_prestamos, System.Text.Encoding.Default, True)
            While (rd.EndOfStream = False)
                Dim grp As String = rd.ReadLine
                Dim data_split() As String = grp.Split(sep)
                If data_split(4) = V_DEVUELTO Then
                    lista.Rows.Add(data_split(0), data_split(1), data_split(2), data_split(3), V_DEVUELTO)
                Else
                    lista.Rows.Add(data_split(0), data_split(1), data_split(2), data_split(3), V_PENDIENTE)
                End If
            End While
            rd.Close()
            Dim rd_done As New StreamReader(f_prestamos_terminados, System.Text.Encoding.Default, True)
            While (rd_done.EndOfStream = False)
                Dim grp As String = rd_done.ReadLine
                Dim data_split() As String = grp.Split(sep)
                If data_split(4) = V_DEVUELTO Then
                    lista.Rows.Add(data_split(0), data_split(1), data_split(2), data_split(3), V_DEVUELTO)
                Else
                    lista.Rows.Add(data_split(0), data_split(1), data_split(2), data_split(3), V_PENDIENTE)
                End If
            End While
            rd_done.Close()
            lista.Sort(c5, System.ComponentModel.ListSortDirection.Ascending)
        Catch ex As Exception
        End Try
        If lista.Rows.Count = 0 Then
            If avisar Then
                Dim ven As New info_avanzada
                ven.aviso_extendido(main.TIPO_AVISO.DONE, "Actualmente, no hay ningún prestamo pendiente.")
                If ven.ShowDialog() = Windows.Forms.DialogResult.Yes Then
                End If
            End If
            Exit Sub
        Else
            colorearEtiquetas()
        End If
    End Sub

    Private Sub btn_del_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_del.Click
        Dim fila As Integer = 0
        If My.Computer.Keyboard.CtrlKeyDown = False Then
            Dim ves As New info_avanzada
            ves.aviso_extendido(main.TIPO_AVISO.QUESTION, "Deseas borrar los registros terminados ??")
            If ves.ShowDialog() = Windows.Forms.DialogResult.Yes Then
                SeHanRealizadoCambios = True
                While fila < lista.Rows.Count
                    Dim c_estado As String = lista.Item(COL_ESTADO, fila).Value.ToString.ToLower
                    If c_estado = V_DEVUELTO Then
                        lista.Rows.RemoveAt(fila)
                        fila = 0
                    Else
                        fila = fila + 1
                    End If
                End While
            End If
        Else
            Dim ves As New info_avanzada
            ves.aviso_extendido(main.TIPO_AVISO.QUESTION, "Deseas borrar todos los registros ??")
            If ves.ShowDialog() = Windows.Forms.DialogResult.Yes Then
                SeHanRealizadoCambios = True
                lista.Rows.Clear()
            End If
        End If
        btn_actualizar(False, False)
    End Sub

    Private Sub button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button1.Click
        DevolverTodo()
    End Sub

    Private Sub TerminarLosPrestamosSeleccionadosToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TerminarLosPrestamosSeleccionadosToolStripMenuItem.Click
        DevolverSeleccion()
    End Sub

    Public Sub DevolverTodo()
        Dim fila As Integer = 0
        Dim marca_fecha As Boolean = False
        Dim ves As New info_avanzada
        ves.aviso_extendido(main.TIPO_AVISO.QUESTION, "Deseas terminar todos los prestamos ??")
        If ves.ShowDialog() = Windows.Forms.DialogResult.Yes Then
            SeHanRealizadoCambios = True
            Dim ves_2 As New info_avanzada
            ves_2.aviso_extendido(main.TIPO_AVISO.QUESTION, "Deseas marcar como fecha de devolución el día de hoy ??")
            If ves_2.ShowDialog() = Windows.Forms.DialogResult.Yes Then
                marca_fecha = True
            End If
            While fila < lista.Rows.Count
                If marca_fecha Then
                    lista.Item(3, fila).Value = HOY
                End If
                lista.Item(COL_ESTADO, fila).Value = V_DEVUELTO
                Call colorearEtiquetas()
                fila += 1
            End While
        End If
    End Sub

    Public Sub DevolverSeleccion()
        Dim fila As Integer = 0
        Dim marca_fecha As Boolean = False
        Dim ves As New info_avanzada
        ves.aviso_extendido(main.TIPO_AVISO.QUESTION, "Deseas terminar los prestamos seleccionados ??")
        If ves.ShowDialog() = Windows.Forms.DialogResult.Yes Then
            SeHanRealizadoCambios = True
            Dim ves_2 As New info_avanzada
            ves_2.aviso_extendido(main.TIPO_AVISO.QUESTION, "Deseas marcar como fecha de devolución el día de hoy ??")
            If ves_2.ShowDialog() = Windows.Forms.DialogResult.Yes Then
                marca_fecha = True
            End If
            While fila < lista.Rows.Count
                If lista.Rows(fila).Selected Then
                    If marca_fecha Then
                        lista.Item(3, fila).Value = HOY
                    End If
                    lista.Item(COL_ESTADO, fila).Value = V_DEVUELTO
                    Call colorearEtiquetas()
                End If
                fila += 1
            End While
        End If
    End Sub

    Private Sub tcontrol_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tcontrol.Tick
        If lista.Rows.Count = 0 Then
            MasOpciones.Enabled = False
            btn_del.Enabled = False
        Else
            MasOpciones.Enabled = True
            btn_del.Enabled = True
        End If

    End Sub

    Private Sub lista_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles lista.CellContentClick
        Try
            If e.ColumnIndex = COL_ESTADO Then
                If lista.Item(COL_ESTADO, e.RowIndex).Value.ToString.ToLower = V_PENDIENTE Then
                    Dim ves As New info_avanzada
                    ves.aviso_extendido(main.TIPO_AVISO.QUESTION, "Deseas marcar este prestamo como terminado ??")
                    If ves.ShowDialog() = Windows.Forms.DialogResult.Yes Then
                        SeHanRealizadoCambios = True
                        Dim ves_2 As New info_avanzada
                        ves_2.aviso_extendido(main.TIPO_AVISO.QUESTION, "Deseas marcar como fecha de devolución el día de hoy ??")
                        If ves_2.ShowDialog() = Windows.Forms.DialogResult.Yes Then
                            lista.Item(3, e.RowIndex).Value = HOY
                        End If
                        lista.Item(COL_ESTADO, e.RowIndex).Value = V_DEVUELTO
                        Call colorearEtiquetas()
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Public Sub colorearEtiquetas()
        Try
            Dim fila As Integer = 0
            While fila < lista.Rows.Count
                If lista.Item(COL_ESTADO, fila).Value.ToString.ToLower = V_PENDIENTE Then
                    lista.Item(COL_ESTADO, fila).Style.BackColor = Color.White
                    lista.Item(COL_ESTADO, fila).Style.ForeColor = Color.Maroon
                Else
                    lista.Item(COL_ESTADO, fila).Style.BackColor = Color.White
                    lista.Item(COL_ESTADO, fila).Style.ForeColor = Color.Green
                End If
                fila += 1
            End While
        Catch ex As Exception
        End Try
    End Sub

End Class
