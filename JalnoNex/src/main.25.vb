Imports System
Imports System.IO
Imports System.Text
Imports System.Xml
Imports System.Xml.XPath
Imports System.Xml.Schema
Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows
Imports System.Windows.Forms
Imports IWshRuntimeLibrary

Partial Public Class main
    Inherits System.Windows.Forms.Form

    Public Sub importar_datos()
        Dim frm As New TiposImport
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            If frm.TIPO_IMPORTACION = 1 Then
                importar_contenedor()
            ElseIf frm.TIPO_IMPORTACION = 2 Then
                importar_xml()
            End If
        End If
    End Sub

    Public Sub importar_xml()

        If CerrojoLicencia(True) = True Then
            Dim obj_info As New info_avanzada
            obj_info.aviso_extendido(3, "Debes registrar el programa para poder agregar más entradas.")
            If obj_info.ShowDialog = DialogResult.Yes Then
                Exit Sub
            Else
                Exit Sub
            End If
        End If

        BAJO_CONSUMO(True, True) 'No ordenar la bbdd automáticamente

        Dim HuboCambios As Boolean = False

        With OFD
            .Title = "Selecciona el archivo XML:"
            .Filter = "Ant Movie XML|*.xml"
            .DefaultExt = ".xml" 'La extensión por defecto
            .Multiselect = False
            .RestoreDirectory = False

            If My.Computer.FileSystem.DirectoryExists(ultimaUbicacionXMLFiles) Then
                .InitialDirectory = ultimaUbicacionXMLFiles
            Else
                .InitialDirectory = "C:\"
            End If

            Try
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    '//Modificar la fecha de última ubicación
                    ultimaUbicacionXMLFiles = System.IO.Path.GetDirectoryName(OFD.FileName)

                    Dim rtb As New RichTextBox
                    Dim sr As StreamReader = New StreamReader(OFD.FileName, System.Text.Encoding.Default, True)
                    rtb.Text = sr.ReadToEnd
                    sr.Close()

                    Dim lb_temp1 As New ListBox
                    Dim ContadorProgress As Integer = 0
                    While ContadorProgress < lista_aux.Rows.Count '//LISTA SUPERIOR
                        goProgress.NoCancelable()
                        PROGRESO("1", lista_aux.Rows.Count, ContadorProgress, "Recopilando información..")

                        Dim Str_Titulo As String = lista_aux.Item(a4.Index, ContadorProgress).Value

                        '///////////////////////SI EL STRING NO ESTA REPETIDO///////////////////////////
                        If lb_temp1.Items.Contains(Str_Titulo) = False Then
                            lb_temp1.Items.Add(Str_Titulo)
                        End If
                        '----------------------------------------------------------------------------
                        If CancelarOperacion() = True Then Exit Try
                        ContadorProgress = ContadorProgress + 1
                    End While
                    LiberarMemoria(60)

                    ContadorProgress = 0
                    For Each Line As String In rtb.Lines
                        Line = Line.Replace("""", "'")
                        Dim st As String = Line.ToLower

                        Dim str_add As String = ""

                        PROGRESO("3", rtb.Lines.Length, ContadorProgress, "Agregando filas importadas..")

                        If st.Contains("<movie") = True Then
                            Dim flag_null As Boolean = False
                            str_add = Line

                            str_add = str_add.Replace("' ", "·").Replace("='", "·")
                            Dim tit() = str_add.Split("·")

                            'number – originaltitle – Title – director – country – category – year – mediasource – rating – actors – description – comments – picture
                            Dim detalles_add(11) As String

                            Dim info_OrigTitle As String = ""
                            Dim info_TradTitle As String = ""


                            For I = 0 To tit.Length - 1
                                If tit(I).ToLower = "rating" Then
                                    detalles_add(1) = tit(I + 1)
                                ElseIf tit(I).ToLower = "originaltitle" Then
                                    info_OrigTitle = tit(I + 1)
                                ElseIf tit(I).ToLower = "translatedtitle" Then
                                    info_TradTitle = tit(I + 1)
                                ElseIf tit(I).ToLower = "director" Then
                                    detalles_add(3) = tit(I + 1)
                                ElseIf tit(I).ToLower = "country" Then
                                    detalles_add(4) = tit(I + 1)
                                ElseIf tit(I).ToLower = "category" Then
                                    detalles_add(5) = tit(I + 1)
                                ElseIf tit(I).ToLower = "year" Then
                                    detalles_add(6) = tit(I + 1)
                                ElseIf tit(I).ToLower = "actors" Then
                                    detalles_add(2) = tit(I + 1).Replace("|", ", ")
                                ElseIf tit(I).ToLower = "description" Then
                                    detalles_add(9) = tit(I + 1)
                                ElseIf tit(I).ToLower = "comments" Then
                                    detalles_add(10) = tit(I + 1)
                                ElseIf tit(I).ToLower = "picture" Then
                                    detalles_add(11) = tit(I + 1).Replace("'/>", "")
                                End If
                                'Inventar información
                                detalles_add(7) = "DVDRip"
                                detalles_add(8) = "0"
                            Next

                            If info_TradTitle <> "" Then
                                detalles_add(0) = info_TradTitle
                            Else
                                detalles_add(0) = info_OrigTitle
                            End If

                            If detalles_add(0) <> "" Then

                                FiltrarCadenas(detalles_add(0), True)


                                Try
                                    Dim rat_number As Decimal = (CDec(detalles_add(1)) / 10)

                                    If rat_number < 2 Then
                                        detalles_add(1) = "01 - Muy mala"
                                    ElseIf rat_number >= 2 And rat_number < 3 Then
                                        detalles_add(1) = "02 - Mala"
                                    ElseIf rat_number >= 3 And rat_number < 4 Then
                                        detalles_add(1) = "03 - Floja"
                                    ElseIf rat_number >= 4 And rat_number < 5 Then
                                        detalles_add(1) = "04 - Regular"
                                    ElseIf rat_number >= 5 And rat_number < 6 Then
                                        detalles_add(1) = "05 - Pasable"
                                    ElseIf rat_number >= 6 And rat_number < 7 Then
                                        detalles_add(1) = "06 - Interesante"
                                    ElseIf rat_number >= 7 And rat_number < 8 Then
                                        detalles_add(1) = "07 - Buena"
                                    ElseIf rat_number >= 8 And rat_number < 9 Then
                                        detalles_add(1) = "08 - Notable"
                                    ElseIf rat_number >= 9 And rat_number < 10 Then
                                        detalles_add(1) = "09 - Muy buena"
                                    ElseIf rat_number >= 10 Then
                                        detalles_add(1) = "10 - Excelente"
                                    End If

                                Catch ex As Exception
                                    detalles_add(1) = "No vista"
                                End Try


                                If AgregarRowFromCNT(detalles_add(0), detalles_add, lb_temp1, True) Then
                                    '//Escribir SINOPSIS
                                    Try
                                        Dim MiSinopsis As String = ""
                                        If detalles_add(9) <> "" Then MiSinopsis = detalles_add(9)
                                        If detalles_add(10) <> "" Then
                                            If MiSinopsis <> "" Then MiSinopsis = MiSinopsis + vbCr + vbCr + detalles_add(10) Else MiSinopsis = detalles_add(10)
                                        End If

                                        '-------------------PRIMER FILTRO de Sinopsis-------------------------
                                        If MiSinopsis <> "" Then
                                            For i = 0 To 998
                                                MiSinopsis = MiSinopsis.Replace("&#" & i & ";", "")
                                            Next
                                            MiSinopsis = MiSinopsis.Replace("|", "·") 'Pipe
                                            While MiSinopsis.Contains("·") = True
                                                MiSinopsis = MiSinopsis.Replace("·", vbCr)
                                            End While
                                            '-------------------PRIMER FILTRO de Sinopsis-------------------------
                                            Dim sw_ As New StreamWriter(Sistema.d_sinopsis & detalles_add(0) & ".ini", False, System.Text.Encoding.Default)
                                            sw_.Write(MiSinopsis)
                                            sw_.Close()
                                        End If
                                    Catch ex As Exception

                                    End Try
                                    '------------------------------------------------------
                                    '//Guardar Imagen
                                    Try
                                        Dim gsUbicacionFinalimg As String = Sistema.d_imagenes & detalles_add(0) & ".jpg"
                                        Dim pb As New PictureBox()


                                        Dim img_pb As String = ultimaUbicacionXMLFiles & "\" & detalles_add(11)

                                        pb.Load(img_pb.Replace("\", IO.Path.DirectorySeparatorChar))
                                        pb.SizeMode = PictureBoxSizeMode.AutoSize

                                        If GuardarImgFromPicturebox(pb, gsUbicacionFinalimg) Then
                                            Actualizar_imagenes_version_1_5("", False, False)
                                        End If
                                        pb.Dispose()

                                    Catch ex As Exception

                                    End Try
                                End If


                                HuboCambios = True
                            End If
                        End If
                        If CancelarOperacion() = True Then Exit Try
                        ContadorProgress += 1
                    Next
                End If
            Catch ex As Exception
                Dim obj_info As New info_avanzada
                obj_info.aviso_extendido(TIPO_AVISO.CRITICAL, "Se ha producido un error al realizar la operación.")
                If obj_info.ShowDialog = DialogResult.Yes Then
                    Exit Try
                Else
                    Exit Try
                End If
            End Try


            LiberarMemoria(60)
            cargar_imagen(-1)
            cargar_sinopsis(-1)
            BAJO_CONSUMO(False, False)

            'Ocultar  PROGRESS1
            ocultar_progreso(True)

            If HuboCambios Then
                Dim obj_info As New info_avanzada
                obj_info.aviso_extendido(TIPO_AVISO.QUESTION, "Es necesario actualizar la lista, para quitar las posibles filas repetidas." & vbCr & vbCr & "Deseas actualizar la lista ahora ??")
                If obj_info.ShowDialog = Windows.Forms.DialogResult.Yes Then
                    btn_actualizar()
                End If

            End If
        End With

    End Sub


    Public Sub importar_contenedor()



        If CerrojoLicencia(True) = True Then
            Dim obj_info As New info_avanzada
            obj_info.aviso_extendido(3, "Debes registrar el programa para poder agregar más entradas.")
            If obj_info.ShowDialog = Windows.Forms.DialogResult.Yes Then
                Exit Sub
            Else
                Exit Sub
            End If
        End If

        'Vamos a elegir contenedor(es) multimedia
        '----------------------------------------

        Dim huboEntradasRepetidas As Boolean = False
        Dim num_cnt_procesados As Integer = 0

        Dim ValidoOnoValido As Boolean
        BAJO_CONSUMO(True, True)

        Dim ElijoImportarScorePersonal As Boolean = True

        '///////////////////////CREAR DIRECTORIO CNT///////////////////////////
        '/////////////////////////////////////////////////////////////////////
        My.Computer.FileSystem.CreateDirectory(Sistema.d_cnt)


        With OFD

            .Title = "Selecciona un contenedor multimedia.."
            .RestoreDirectory = False
            If My.Computer.FileSystem.DirectoryExists(Sistema.d_importar_actual) Then
                .InitialDirectory = Sistema.d_importar_actual
            Else
                .InitialDirectory = Sistema.d_cnt
            End If

            .FileName = ""
            .Filter = "Archivos CNT|*.cnt"

            .Multiselect = True

            ValidoOnoValido = False

            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                '////////////////////////////////////////Comienzo del Bucle
                '//Modificar la fecha de última ubicación
                Sistema.d_importar_actual = System.IO.Path.GetDirectoryName(.FileName)

                For Each contenedor As String In .FileNames
                    num_cnt_procesados += 1

                    goProgress.NoCancelable()
                    PROGRESO("3", OFD.FileNames.Length, num_cnt_procesados, "Cargando contenedor (" & num_cnt_procesados & "/" & OFD.FileNames.Length & ")..")

                    '//Declaraciones de Contenedor(es)
                    Dim obj_cnt_principal As New CntFunctions
                    '2.- Declaraciones de Contenedores secundarios
                    Dim obj_cnt_imagen As New CntFunctions
                    Dim obj_cnt_sinopsis As New CntFunctions
                    Dim obj_cnt_data As New CntFunctions

                    Dim CntSecundario_i As String = My.Computer.FileSystem.GetTempFileName()
                    Dim CntSecundario_s As String = My.Computer.FileSystem.GetTempFileName()
                    Dim CntSecundario_d As String = My.Computer.FileSystem.GetTempFileName()

                    Dim Contador_1 As Integer = 0
                    Dim Contador_2 As Integer = 0
                    Dim Contador_3 As Integer = 0

                    obj_cnt_principal = CntMaker.Deserialize(contenedor)
                    LiberarMemoria(60)


                    Try
                        Using sw1 As New StreamWriter(CntSecundario_i, False, System.Text.Encoding.Default)
                            sw1.Write(obj_cnt_principal.GetFile("##CONTENEDOR_i"))
                        End Using

                        Using sw2 As New StreamWriter(CntSecundario_s, False, System.Text.Encoding.Default)
                            sw2.Write(obj_cnt_principal.GetFile("##CONTENEDOR_s"))
                        End Using

                        Using sw3 As New StreamWriter(CntSecundario_d, False, System.Text.Encoding.Default)
                            sw3.Write(obj_cnt_principal.GetFile("##CONTENEDOR_d"))
                        End Using


                        obj_cnt_imagen = CntMaker.Deserialize(CntSecundario_i)
                        obj_cnt_sinopsis = CntMaker.Deserialize(CntSecundario_s)
                        obj_cnt_data = CntMaker.Deserialize(CntSecundario_d)
                        ValidoOnoValido = True


                    Catch ex As Exception
                        ValidoOnoValido = False
                    Finally
                        BorrarArchivosTemporales(CntSecundario_i, CntSecundario_s, CntSecundario_d)
                    End Try


                    If ValidoOnoValido = True Then

                        Dim lb_temp1 As New ListBox

                        lb_temp1.Items.Clear()

                        '//LISTA SUPERIOR
                        Dim arrNombresContenedor1() As String = obj_cnt_imagen.GetAllNames(1)
                        Dim arrNombresContenedor2() As String = obj_cnt_sinopsis.GetAllNames(2)
                        Dim arrNombresContenedor3() As String = obj_cnt_data.GetAllNames(3)

                        Dim Str_Titulo As String = ""
                        For Each Str_Titulo In arrNombresContenedor1

                            FiltrarCadenas(Str_Titulo, True)

                            If Str_Titulo <> Nothing And Str_Titulo <> "" Then
                                If lb_temp1.Items.Contains(Str_Titulo) = False Then
                                    lb_temp1.Items.Add(Str_Titulo)
                                End If
                            End If

                        Next


                        For Each Str_Titulo In arrNombresContenedor2

                            FiltrarCadenas(Str_Titulo, True)

                            If Str_Titulo <> Nothing And Str_Titulo <> "" Then
                                If lb_temp1.Items.Contains(Str_Titulo) = False Then
                                    lb_temp1.Items.Add(Str_Titulo)
                                End If
                            End If


                        Next


                        For Each Str_Titulo In arrNombresContenedor3

                            FiltrarCadenas(Str_Titulo, True)

                            If Str_Titulo <> Nothing And Str_Titulo <> "" Then
                                If lb_temp1.Items.Contains(Str_Titulo) = False Then
                                    lb_temp1.Items.Add(Str_Titulo)
                                End If
                            End If


                        Next


                        Dim frmChecks As New TitulosCNT

                        Dim fila_nueva As Integer = 0

                        frmChecks.NOMBRE_CNT.Text = System.IO.Path.GetFileNameWithoutExtension(contenedor)
                        If frmChecks.NOMBRE_CNT.Text = "" Then
                            frmChecks.NOMBRE_CNT.Text = "Selecciona los títulos que deseas importar:"
                        End If


                        CambiarColores(frmChecks.lista)

                        For Each itm As String In lb_temp1.Items
                            If itm <> "" And itm <> Nothing Then

                                frmChecks.lista.Rows.Add()
                                fila_nueva = frmChecks.lista.Rows.Count - 1
                                frmChecks.lista.Item(0, fila_nueva).Value = True
                                frmChecks.lista.Item(1, fila_nueva).Value = itm

                            End If
                        Next

                        LiberarMemoria(60)

                        If frmChecks.ShowDialog = Windows.Forms.DialogResult.Cancel Then

                            If OFD.FileNames.Length > 1 Then
                                Select Case MsgBox("Cancelar solo este contenedor (Si) o todos los restantes (No) ??", MsgBoxStyle.YesNo, "Confirmar")

                                    Case MsgBoxResult.Yes
                                        Continue For

                                    Case MsgBoxResult.No
                                        Exit For

                                End Select
                            Else
                                Exit For

                            End If


                        Else

                            If frmChecks.CONTADOR_SELECCIONADOS > 0 Then
                                'CONTINUAR CON EL PROGRAMA NORMALMENTE


                            Else
                                If OFD.FileNames.Length > 1 Then
                                    Continue For
                                Else
                                    Exit For
                                End If
                            End If

                        End If


                        Dim objInfo As New info_avanzada


                        objInfo.aviso_extendido(TIPO_AVISO.QUESTION, "Deseas importar la puntuación personal ??")
                        If objInfo.ShowDialog = Windows.Forms.DialogResult.Yes Then
                            ElijoImportarScorePersonal = True
                        Else
                            ElijoImportarScorePersonal = False
                        End If

                        Dim lb_temp2 As New ListBox

                        Dim ContadorProgress As Integer = 0

                        While ContadorProgress < lista_aux.Rows.Count '//LISTA SUPERIOR
                            goProgress.NoCancelable()
                            PROGRESO("1", lista_aux.Rows.Count, ContadorProgress, "Agregando filas importadas..")

                            Dim Str_TituloLista As String = lista_aux.Item(a4.Index, ContadorProgress).Value

                            '///////////////////////SI EL STRING NO ESTA REPETIDO///////////////////////////
                            If lb_temp2.Items.Contains(Str_TituloLista) = False Then lb_temp2.Items.Add(Str_TituloLista)

                            If CancelarOperacion() = True Then
                                If OFD.FileNames.Length > 1 Then
                                    Continue For
                                Else
                                    Exit For
                                End If
                            End If
                            ContadorProgress = ContadorProgress + 1

                        End While


                        LiberarMemoria(60)

                        '//LISTA SUPERIOR
                        Dim fila_check As Integer = 0

                        While fila_check < frmChecks.lista.Rows.Count

                            goProgress.NoCancelable()
                            PROGRESO("2", frmChecks.lista.Rows.Count, fila_check, "Agregando filas importadas..")

                            Dim seleccionado As Boolean = frmChecks.lista.Item(frmChecks.c0.Index, fila_check).Value
                            Dim item_str3 As String = frmChecks.lista.Item(frmChecks.c1.Index, fila_check).Value

                            If seleccionado = True Then


                                '//SI HAY DUPLICADOS
                                '------------------
                                If lb_temp2.Items.Contains(item_str3) = False Then

                                    Try
                                        Dim cnt_datos As String = obj_cnt_data.GetStr(item_str3)
                                        Dim arr_cnt_datos() = cnt_datos.Split(CChar(":"))

                                        If AgregarRowFromCNT(item_str3, arr_cnt_datos, lb_temp2, ElijoImportarScorePersonal) = True Then
                                            Contador_1 += 1

                                            '//GUARDAR SINOPSIS (3)
                                            Try

                                                Dim streamdone As String = obj_cnt_sinopsis.GetFile(item_str3)

                                                Using sw4 As New StreamWriter(Sistema.d_sinopsis & item_str3 & ".ini", False, System.Text.Encoding.Default)
                                                    sw4.Write(streamdone)
                                                End Using

                                            Catch ex As Exception

                                            End Try

                                            '//GUARDAR IMAGEN
                                            Try


                                                Dim ubicacion_caratula As String = Sistema.d_imagenes & item_str3 & ".jpg"

                                                Dim pic_caratula As New PictureBox
                                                pic_caratula.Image = obj_cnt_imagen.GetImagen(item_str3)
                                                pic_caratula.SizeMode = PictureBoxSizeMode.AutoSize

                                                If GuardarImgFromPicturebox(pic_caratula, ubicacion_caratula) = True Then
                                                    Actualizar_imagenes_version_1_5("", False, False)
                                                End If
                                                pic_caratula.Dispose()


                                            Catch ex As Exception

                                            End Try
                                        Else

                                            Contador_2 += 1

                                        End If

                                    Catch ex As Exception

                                    End Try

                                Else
                                    Contador_3 += 1
                                End If

                            End If


                            If CancelarOperacion() = True Then
                                If OFD.FileNames.Length > 1 Then
                                    Continue For
                                Else
                                    Exit For
                                End If
                            End If

                            fila_check += 1
                        End While

                        LiberarMemoria(60)

                        lb_temp1.Items.Clear()
                        Dim c As Integer = 0
                        While c < frmChecks.lista.Rows.Count

                            goProgress.NoCancelable()
                            PROGRESO("3", frmChecks.lista.Rows.Count, c, "Agregando filas importadas..")

                            Dim seleccionado As Boolean = frmChecks.lista.Item(frmChecks.c0.Index, c).Value
                            Dim item_str3 As String = frmChecks.lista.Item(frmChecks.c1.Index, c).Value

                            If seleccionado = True Then
                                lb_temp1.Items.Add(item_str3)
                            End If


                            If CancelarOperacion() = True Then

                                If OFD.FileNames.Length > 1 Then
                                    Continue For
                                Else
                                    Exit For
                                End If

                            End If

                            c += 1
                        End While


                        '//////////

                        If lb_temp1.Items.Count = 0 Then
                            Dim objInfo1 As New info_avanzada
                            objInfo1.aviso_extendido(TIPO_AVISO.CRITICAL, "El contenedor multimedia esta incompleto.")
                            If objInfo1.ShowDialog = Windows.Forms.DialogResult.Yes Then
                                Continue For
                            Else
                                Continue For
                            End If
                        Else

                            If Contador_1 > 0 Then
                                evaluar_txt_img_all()
                                guardar_datos(False)
                                cargar_datos_solo_bbdd(False)
                            End If


                            'Ordenar la lista
                            Call OrdenarXTitulo()
                            Dim TxtSeleccionados As String = "Filas seleccionadas: " & frmChecks.CONTADOR_SELECCIONADOS
                            Dim TxtAgregados As String = "Filas agregadas a la bbdd: " & Contador_1
                            Dim TxtRepetidos As String = "Filas repetidas: " & Contador_3

                            Dim TxtLicencia As String
                            If CerrojoLicencia(True) = True Then
                                TxtLicencia = "Filas restringidas por licencia: " & Contador_2
                            Else
                                TxtLicencia = "Filas restringidas por edad: " & Contador_2

                            End If

                            If Contador_1 > 0 Then
                                huboEntradasRepetidas = True
                            End If

                            MsgBox("Contenedor cargado con éxito." & vbCr & vbCr & TxtSeleccionados & vbCr & TxtAgregados & vbCr & TxtRepetidos & vbCr & TxtLicencia, MsgBoxStyle.Information, "Importación terminada..")

                        End If

                    Else
                        Dim myinfo As New info_avanzada
                        myinfo.aviso_extendido(TIPO_AVISO.CRITICAL, "El contenedor multimedia no es valido.")
                        If myinfo.ShowDialog = Windows.Forms.DialogResult.Yes Then
                            Continue For
                        Else
                            Continue For
                        End If

                    End If

                Next '//Entry Contenedores

            End If

        End With

        LiberarMemoria(60)
        BAJO_CONSUMO(False, False)
        ocultar_progreso(True)
        goCFG.OPC_MOSTRAR_IMG_VIRTUALES.Checked = True

        If huboEntradasRepetidas = True Then
            Dim obj_info As New info_avanzada
            obj_info.aviso_extendido(TIPO_AVISO.QUESTION, "Es necesario actualizar la lista, para quitar las posibles filas repetidas." & vbCr & vbCr & "Deseas actualizar la lista ahora ??")
            If obj_info.ShowDialog = Windows.Forms.DialogResult.Yes Then
                btn_actualizar()
            End If

        End If

        '///////////////////////////////////////IMPORTAR CONTENEDOR///////////////////////////////////////////
    End Sub

    Public Function GuardarImgFromPicturebox(ByVal pic As PictureBox, ByVal destino As String) As Boolean
        Try
            destino = destino.Replace("\\", "\").Replace("\", IO.Path.DirectorySeparatorChar)
            Using resized As New Bitmap(pic.Image, pic.Width, pic.Height)
                resized.Save(destino, Drawing.Imaging.ImageFormat.Jpeg)
            End Using
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

End Class
