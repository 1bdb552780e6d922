' Reads the current state of option controls from three places: the main form, the goCFG form and
' goRecomendaciones.MiFavControl. It turns them into 47 text fields, joins them with '@' in a
' fixed order, and writes the result of AES.Encrypt on that string as a single line to the file at
' Sistema.f_config. Check boxes become "1" or "0", and each group of numbered options becomes the
' number of the first checked member, with a fallback when none is checked. Saving happens only
' for an administrator account, but Sistema.BLOQUEO_OCULTAR is cleared on every call. A field's
' position is its only identity in the stored string, so inserting or reordering fields changes
' the meaning of every later position.
Partial Public Class main
    Inherits System.Windows.Forms.Form

    Public Sub guardar_config()
        ' This is set before the administrator check, so it is cleared even when nothing is saved.
        Sistema.BLOQUEO_OCULTAR = False
        ' For a non-administrator account the method ends here silently: no file is written and no
        ' message is shown.
        If Sistema.CuentaAdministrador Then
            Dim s_config As String
            Dim s_busca_titulos_auto As String
            Dim s_incluirsubdirs As String
            Dim s_buscaactores As String
            Dim s_buscadirectores As String
            Dim s_MostrarImgVirtuales As String
            Dim s_skin As String
            Dim s_nombre_bbdd As String
            Dim s_descargar_iconos As String
            Dim s_animaciones As String
            Dim s_auxiliar_activo As String
            Dim s_mostrar_sinpsosis As String
            Dim s_cobertura As String
            Dim ver1 As String
            Dim ver2 As String
            Dim ver3 As String
            Dim ver4 As String
            Dim ver5 As String
            Dim ver6 As String
            Dim ver7 As String
            Dim s_frases_barrera As String
            Dim s_ver_archivo_memoria As String
            Dim s_opc_show_comentarios As String
            Dim recom_inicio As String
            Dim preguntar_al_arrancar As String
            Dim recom_actualizar As String
            Dim guardarsiempre As String
            Dim cant_actor As String
            Dim masrandom As String
            Dim recordar_puntuadas As String
            Dim recom_topmost As String
            Dim s_sonidos As String
            Dim redimensionar As String
            Dim size_cover As String
            Dim s_navegadorInterno As String
            Dim menu_contextual1 As String
            Dim menu_contextual2 As String
            Dim menu_contextual3 As String
            Dim menu_contextual4 As String
            Dim menu_contextual5 As String
            Dim menu_contextual6 As String
            Dim opc_desc_vopedia As String
            Dim opc_mostar_vopedia As String
            Dim opc_doble_vopedia As String
            Dim opc_vopedia_adm As String
            Dim opc_vopedia_img_filmo As String
            Dim OPC_ocultar_reproductor As String
            Dim OPC_panel_reprocuctor As String
            ' Each flag field is its own text literal, "1" when checked and "0" otherwise, so the
            ' stored string never contains booleans in their "True"/"False" form.
            s_incluirsubdirs = If(goCFG.OPC_incluirSubdirs.Checked, "1", "0")
            s_busca_titulos_auto = If(goCFG.buscador_titulos_auto.Checked, "1", "0")
            s_buscaactores = If(goCFG.buscador_actores_auto.Checked, "1", "0")
            s_buscadirectores = If(goCFG.buscador_directores_auto.Checked, "1", "0")
            s_MostrarImgVirtuales = If(goCFG.OPC_MOSTRAR_IMG_VIRTUALES.Checked, "1", "0")
            ' The skin applied (NOMBRE_SKIN_ACTUAL, set by cargarSkin) is stored; the default skin
            ' stores an empty field. Any other skin also updates Sistema.SkinFile as a side effect.
            If goSkin.NOMBRE_SKIN_ACTUAL = "" Then
                s_skin = ""
            Else
                Sistema.SkinFile = goSkin.NOMBRE_SKIN_ACTUAL
                s_skin = Sistema.SkinFile
            End If
            ' The checks run in order 1 to 9 and then 0, and the first checked button wins. With
            ' cobertura3 and cobertura5 both checked the field is "3". With none checked it falls
            ' back to "1", which matches a checked cobertura1, so the two cases can't be told
            ' apart in the file.
            s_cobertura = If(cobertura1.Checked, "1",
                             If(cobertura2.Checked, "2",
                             If(cobertura3.Checked, "3",
                             If(cobertura4.Checked, "4",
                             If(cobertura5.Checked, "5",
                             If(cobertura6.Checked, "6",
                             If(cobertura7.Checked, "7",
                             If(cobertura8.Checked, "8",
                             If(cobertura9.Checked, "9",
                             If(cobertura0.Checked, "0", "1"))))))))))

            ' Fields 8 to 14 come from the main form's own OPC_VER check boxes, not from goCFG.
            ver1 = If(OPC_VER1.Checked, "1", "0")
            ver2 = If(OPC_VER2.Checked, "1", "0")
            ver3 = If(OPC_VER3.Checked, "1", "0")
            ver4 = If(OPC_VER4.Checked, "1", "0")
            ver5 = If(OPC_VER5.Checked, "1", "0")
            ver6 = If(OPC_VER6.Checked, "1", "0")
            ver7 = If(OPC_VER7.Checked, "1", "0")

            ' The If yields an Integer, which becomes its decimal text (for example 4 becomes "4")
            ' when assigned to this String variable. When no option is checked the fallback is 2,
            ' the same value as Recom_actores.
            recom_inicio = If(goCFG.Recom_titulo.Checked, 1,
                              If(goCFG.Recom_actores.Checked, 2,
                              If(goCFG.Recom_director.Checked, 3,
                              If(goCFG.Recom_genero.Checked, 4,
                              If(goCFG.Recom_pais.Checked, 5,
                              If(goCFG.Recom_año.Checked, 6, 2))))))

            ' Unlike recom_inicio, the fallback here is 0, which no check box produces, so "none
            ' checked" stays distinguishable from every real choice 1 to 8.
            cant_actor = If(goCFG.cant_actores1.Checked, 1,
                            If(goCFG.cant_actores2.Checked, 2,
                            If(goCFG.cant_actores3.Checked, 3,
                            If(goCFG.cant_actores4.Checked, 4,
                            If(goCFG.cant_actores5.Checked, 5,
                            If(goCFG.cant_actores6.Checked, 6,
                            If(goCFG.cant_actores7.Checked, 7,
                            If(goCFG.cant_actores8.Checked, 8, 0))))))))


            ' These four fields come from the recommendations control rather than goCFG, and are
            ' written as integer 1/0 converted to text.
            recom_actualizar = If(goRecomendaciones.MiFavControl.actualizar.Checked, 1, 0)
            masrandom = If(goRecomendaciones.MiFavControl.opc_random.Checked, 1, 0)
            recordar_puntuadas = If(goRecomendaciones.MiFavControl.opc_puntuadas.Checked, 1, 0)
            recom_topmost = If(goRecomendaciones.MiFavControl.opc_topmost.Checked, 1, 0)

            ' Only three sizes exist. When none is checked the fallback is "2", the same as
            ' OPC_size_caratula2.
            size_cover = If(goCFG.OPC_size_caratula1.Checked, "1",
                            If(goCFG.OPC_size_caratula2.Checked, "2",
                            If(goCFG.OPC_size_caratula3.Checked, "3", "2")))
            redimensionar = If(goCFG.OPC_redimensionar.Checked, "1", "0")

            s_descargar_iconos = If(goCFG.OPC_descargarImagenes.Checked, "1", "0")
            ' The panel fields record the toggle state of the main form's own auxiliary and
            ' synopsis buttons at the moment of saving.
            s_auxiliar_activo = If(btnPanelAuxiliar.Checked, "1", "0")
            s_mostrar_sinpsosis = If(btnPanelSinopsis.Checked, "1", "0")
            ' In VB a Nothing string compares equal to "", so a Nothing database name is written
            ' as an empty field instead of failing the concatenation.
            s_nombre_bbdd = If(Not Sistema.n_bbdd = "", Sistema.n_bbdd, "")
            s_frases_barrera = If(goCFG.OPC_barrera.Checked, "1", "0")
            s_ver_archivo_memoria = If(goCFG.OPC_memoria.Checked, "1", "0")
            s_opc_show_comentarios = If(OPC_ShowComentarios1.Checked, "1", "0")
            preguntar_al_arrancar = If(goCFG.OPC_preguntarActualizar.Checked, "1", "0")
            guardarsiempre = If(goCFG.OPC_GuardarSiempre.Checked, "1", "0")
            s_navegadorInterno = If(goCFG.OPC_navegadorInterno.Checked, "1", "0")
            menu_contextual1 = If(goCFG.OPC_Contextual1.Checked, "1", "0")
            menu_contextual2 = If(goCFG.OPC_Contextual2.Checked, "1", "0")
            menu_contextual3 = If(goCFG.OPC_Contextual3.Checked, "1", "0")
            menu_contextual4 = If(goCFG.OPC_Contextual4.Checked, "1", "0")
            menu_contextual5 = If(goCFG.OPC_Contextual5.Checked, "1", "0")
            menu_contextual6 = If(goCFG.OPC_Contextual6.Checked, "1", "0")
            s_sonidos = If(goCFG.OPC_sonidos.Checked, "1", "0")
            s_animaciones = If(goCFG.OPC_animaciones.Checked, "1", "0")

            ' Fields 41 to 47 hold the vopedia and player options, the last fields in the record.
            opc_desc_vopedia = If(goCFG.OPC_vopediaDescarga.Checked, "1", "0")
            opc_mostar_vopedia = If(goCFG.OPC_vopediaMostrar.Checked, "1", "0")
            opc_doble_vopedia = If(goCFG.OPC_vopediaDobleSeleccion.Checked, "1", "0")
            opc_vopedia_adm = If(goCFG.OPC_vopediaSoloAdm.Checked, "1", "0")
            opc_vopedia_img_filmo = If(goCFG.OPC_vopediaImgFilmo.Checked, "1", "0")
            OPC_ocultar_reproductor = If(goCFG.OPC_ocultarRepr.Checked, "1", "0")
            OPC_panel_reprocuctor = If(goCFG.OPC_panelRepr.Checked, "1", "0")

            ' The trailing numbers are 1-based field positions. Forty-seven values give 46 '@'
            ' separators, with none after the last field. The skin name and database name are
            ' inserted as they are, so the positions stay correct only while those two values
            ' contain no '@'.
            s_config = _
                s_incluirsubdirs & "@" & _                    ' 1
                s_busca_titulos_auto & "@" & _               ' 2
                s_buscaactores & "@" & _                     ' 3
                s_buscadirectores & "@" & _                  ' 4
                s_MostrarImgVirtuales & "@" & _              ' 5
                s_skin & "@" & _                             ' 6
                s_cobertura & "@" & _                        ' 7
                ver1 & "@" & _                        ' 8
                ver2 & "@" & _                        ' 9
                ver3 & "@" & _                        ' 10
                ver4 & "@" & _                        ' 11
                ver5 & "@" & _                        ' 12
                ver6 & "@" & _                        ' 13
                ver7 & "@" & _                        ' 14
                recom_inicio & "@" & _                       ' 15
                cant_actor & "@" & _                          ' 16
                recom_actualizar & "@" & _                    ' 17
                masrandom & "@" & _                           ' 18
                recordar_puntuadas & "@" & _                 ' 19
                recom_topmost & "@" & _                      ' 20
                size_cover & "@" & _                         ' 21
                redimensionar & "@" & _                      ' 22
                s_descargar_iconos & "@" & _                 ' 23
                s_auxiliar_activo & "@" & _                  ' 24
                s_mostrar_sinpsosis & "@" & _                    ' 25
                s_nombre_bbdd & "@" & _                      ' 26
                s_frases_barrera & "@" & _                   ' 27
                s_ver_archivo_memoria & "@" & _                  ' 28
                s_opc_show_comentarios & "@" & _             ' 29
                preguntar_al_arrancar & "@" & _              ' 30
                guardarsiempre & "@" & _                     ' 31
                s_navegadorInterno & "@" & _                 ' 32
                menu_contextual1 & "@" & _                   ' 33
                menu_contextual2 & "@" & _                   ' 34
                menu_contextual3 & "@" & _                   ' 35
                menu_contextual4 & "@" & _                   ' 36
                menu_contextual5 & "@" & _                   ' 37
                menu_contextual6 & "@" & _                   ' 38
                s_sonidos & "@" & _                          ' 39
                s_animaciones & "@" & _                      ' 40
                opc_desc_vopedia & "@" & _                   ' 41
                opc_mostar_vopedia & "@" & _                 ' 42
                opc_doble_vopedia & "@" & _                  ' 43
                opc_vopedia_adm & "@" & _                    ' 44
                opc_vopedia_img_filmo & "@" & _              ' 45
                OPC_ocultar_reproductor & "@" & _            ' 46
                OPC_panel_reprocuctor                        ' 47
            ' Opening the StreamWriter with a path replaces any existing file. Any exception is
            ' shown to the user in a message box, so a failed save is reported.
            Try
                ' The writer is created inside the Try, so a missing folder or a denied path also
                ' ends in the error message below.
                Dim escribir As New System.IO.StreamWriter(Sistema.f_config)
                ' The file holds the output of AES.Encrypt, not the readable '@' string. The key
                ' comes from Sistema.PASS_DEF and the remaining arguments are fixed literals, so
                ' changing any of them changes what is written for the same options. WriteLine
                ' adds a line terminator after the value.
                escribir.WriteLine(AES.Encrypt(s_config, Sistema.PASS_DEF, "s@lTvAlUe", "SHA1", 5, "@1B2c3D4e5F6g7H8", 256))
                ' Close flushes the buffered text to disk. If it is skipped, the file can be left
                ' empty or incomplete.
                escribir.Close()
            Catch ex As Exception
                ' The exception ends here: the method returns normally after the message, so a
                ' caller cannot tell whether the save succeeded.
                System.Windows.Forms.MessageBox.Show("No se pudo guardar la configuración: " & ex.Message, "Error", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            End Try
        End If
    End Sub

End Class
