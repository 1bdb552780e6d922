Public Class renombrador
    Private SOLICITUD_CANCELAR As Boolean = False   'Indica si se ha solicitado cancelar la operación en curso..
    Private Sub directorio_GotFocus(ByVal sender As Object, ByVal ev As System.EventArgs) Handles directorio.GotFocus
        directorio.BackColor = Color.Azure
    End Sub
    Private Sub directorio_LostFocus(ByVal sender As Object, ByVal ev As System.EventArgs) Handles directorio.LostFocus
        directorio.BackColor = Color.Lavender
    End Sub
    Private Sub btnFBD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFBD.Click
        With FBD
            .Description = "Selecciona el directorio raíz de las películas:"
            .RootFolder = Environment.SpecialFolder.Desktop
            .ShowNewFolderButton = False
            If .ShowDialog = DialogResult.OK Then
                directorio.Text = .SelectedPath
                cargarDIRACTUAL()
            End If
        End With
    End Sub
    Private Sub directorio_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles directorio.KeyDown
        If e.KeyCode = Keys.Enter Then
            If My.Computer.FileSystem.DirectoryExists(directorio.Text) Then cargarDIRACTUAL()
        End If
    End Sub
    Private Sub btnDIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDIR.Click
        If My.Computer.FileSystem.DirectoryExists(directorio.Text) Then cargarDIRACTUAL()
    End Sub
    Sub cargarDIRACTUAL()
        Dim subdirs As Boolean = False      'Usado para determinar si se ha de realizar la búsqueda en los subdirectorios..
        If My.Computer.FileSystem.DirectoryExists(directorio.Text) Then
            Dim Rpta As DialogResult = MsgBox("Deseas incluir los subdirectorios ??", MsgBoxStyle.YesNoCancel, "Aviso")
            If Rpta = DialogResult.Yes Then
                subdirs = True
            ElseIf Rpta = DialogResult.No Then
                subdirs = False
            Else
                Exit Sub
            End If
            cargarARCHIVOS(subdirs)
        End If
    End Sub
    Public Sub PROGRESO(ByVal act As Integer, ByVal max As Integer, Optional ByVal cancelable As Boolean = True)
        'Muestra un indicador de progreso (progressbar + label con porcentaje) indicando las operaciones que se estan realizando..
        SOLICITUD_CANCELAR = False                              'Al mostrar el progreso del proceso se deben resetear algunos valores importantes..        
        btnCANCELOP.Enabled = True                            'Permitiremos detener el proceso..
        panel_progreso.Visible = True                           'Hacemos visible el panel de progreso..
        barra.Maximum = max                                     'Indicamos el tope para nuestro progressbar..
        Application.DoEvents()                                  'pasamos a procesar los mensajes...
        barra.Value = act                                       'Mostramos en nuestro progressbar el porcentaje de progreso..
        estado.Text = "Procesando: " & act & " de " & max   'Mostramos información al usuario..   
        pprincipal.Enabled = False
    End Sub
    Public Sub PROGRESO(ByVal activo As Boolean)
        If activo = False Then                                  'Se trata de ocultar el progressbar...        
            panel_progreso.Visible = False                      'Hacemos invisible el panel de progreso..
            barra.Value = 0                                     'Reseteamos la barra de progreso..
            estado.Text = "----"                                'Reseteamos el estado..
            pprincipal.Enabled = True
        End If
    End Sub
    Public Function CancelarOperacion() As Boolean                 'Evalua el valor de la variable boolean para determinar si se debe detener una operación..
        Return SOLICITUD_CANCELAR
    End Function
    Sub cargarARCHIVOS(ByVal subdirs As Boolean)
        Try
            Dim extension As String = ""                                    'Almacena la extensión localizada del archivo en cuestión..
            Dim nombre As String = ""
            Dim info As System.IO.DirectoryInfo = New System.IO.DirectoryInfo(directorio.Text)      'Creamos una nueva instancia del objeto directoryinfo... lo necesitaremos para obtener los archivos de cualquier directorio..
            Dim archivos() As System.IO.FileInfo = Nothing                   'Definimos el array que almacenara la lista de archivos encontrados..
            'Obtenemos nuestro array con la lista de archivos.. recordemos que el método getfiles esta sobrecargado y encontramos la sobrecarga que nos permite obtener los archivos..
            If subdirs = True Then
                archivos = info.GetFiles("**", System.IO.SearchOption.AllDirectories)     'Indicamos que obtenga los archivos.. pero indicamos que obtenga también los subdirectorios..
            Else
                archivos = info.GetFiles("**", System.IO.SearchOption.TopDirectoryOnly)     'Obtenemos los archivos del directorio (sin subdirectorios)
            End If
            Dim contador As Integer = 0                                                     'Sólo se usa para mostrar un indicador de progreso 
            With lista
                .Rows.Clear()                                   'Eliminamos todas las filas..        
                For Each file As System.IO.FileInfo In archivos  'Para cada elemento... (FileInfo) que contiene nuestro array de archivos...  
                    PROGRESO(contador, archivos.Length)                                 'Mostramos un indicador de progreso al usuario..                    
                    If CancelarOperacion() Then Exit For                                'Solicitud de detener búsqueda interrumpida por el usuario.. 
                    contador += 1                                                       'Incrementamos nuestro contador..esto se usa para mostrar al usuario el progreso..
                    nombre = System.IO.Path.GetFileNameWithoutExtension(file.FullName)  'Obtenemos el nombre del archivo, sin extensión... para ello usamos la clase Path de system.io y el método GetFileNameWithoutExtension(), se necesita la ruta completa del archivo..
                    extension = System.IO.Path.GetExtension(file.FullName)              'Obtenemos la extensión del archivo.. se necesita la ruta completa del archivo...
                    If GestorFormatos.ExtensionValida(extension) Then                    'Si la extensión esta autorizada..
                        extension = extension.ToLower.Replace(".", "").ToUpper          'Formateamos un poco la extensión para mostrarla al usuario. 
                        .Rows.Add(file.FullName, nombre, extension)             'Añadimos los datos obtenidos a nuestro datagridview..
                    Else

                    End If
                Next                                           'Repetimos esto con cada elemento que contenga nuestro array de archivos..
                PROGRESO(False)
                lista.Sort(ctitulo1, System.ComponentModel.ListSortDirection.Ascending)
                If lista.Rows.Count = 0 Then
                    Dim msg As New info_avanzada                            'Mostramos información al usuario..
                    msg.aviso_extendido(main.TIPO_AVISO.CRITICAL, "No se ha encontrado ningún archivo válido.")
                    If msg.ShowDialog() = DialogResult.Yes Then
                    End If
                Else
                    SeleccionarPrimeraFila()
                End If
            End With
        Catch ex As Exception
        End Try
    End Sub
    Sub SeleccionarPrimeraFila()
        For x As Integer = 0 To lista.Rows.Count - 1
            lista.Rows(x).Selected = False                      'Limpiemos todas las selecciones..
        Next
        Try
            Try
                lista.Rows(0).Selected = True
            Catch ex As Exception

            End Try
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnCANCEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCANCEL.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
    Private Sub opc1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opc1.CheckedChanged
        If opc1.Checked = True Then
            campo1a.Enabled = True
            campo1b.Enabled = True
            campo1a.BackColor = Color.Lavender
            campo1b.BackColor = Color.Lavender
        Else
            campo1a.Enabled = False
            campo1b.Enabled = False
            campo1a.BackColor = Color.Gainsboro
            campo1b.BackColor = Color.Gainsboro
            campo1a.Text = ""
            campo1b.Text = ""
        End If
    End Sub
    Private Sub opc2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opc2.CheckedChanged
        If opc2.Checked = True Then
            campo2.Enabled = True
            campo2.BackColor = Color.Lavender
        Else
            campo2.Enabled = False
            campo2.BackColor = Color.Gainsboro
        End If
    End Sub
    Private Sub opc3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opc3.CheckedChanged
        If opc3.Checked = True Then
            campo3.Enabled = True
            campo3.BackColor = Color.Lavender
        Else
            campo3.Enabled = False
            campo3.BackColor = Color.Gainsboro
            campo3.Text = ""
        End If
    End Sub
    Private Sub opc4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opc4.CheckedChanged
        If opc4.Checked = True Then
            campo4.Enabled = True
            campo4.BackColor = Color.Lavender
        Else
            campo4.Enabled = False
            campo4.BackColor = Color.Gainsboro
            campo4.Text = ""
        End If
    End Sub
    Sub evaluar_estado()
        If (lista.Rows.Count > 0) And (opc1.Checked Or opc2.Checked Or opc3.Checked Or opc4.Checked Or opc5.Checked Or opc6.Checked Or cfgNormal.Checked Or cfgMayusculas.Checked Or cfgMinusculas.Checked) = True Then
            btnOK.Enabled = True

        Else
            btnOK.Enabled = False
        End If
        If soloSeleccionados.Checked = True Then
            soloSeleccionados.ForeColor = Color.Black
        Else
            soloSeleccionados.ForeColor = Color.Maroon
        End If
    End Sub
    Private Sub btnOK1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        'Confirmamos que el usuario quiera modificar los nombres de los archivos..
        If lista.Rows.Count = 0 = False Then
            Dim io As New info_avanzada
            io.aviso_extendido(main.TIPO_AVISO.QUESTION, "Estas seguro de que deseas continuar ??")
            If io.ShowDialog() = DialogResult.Yes Then
                Procesar()                  'Pasamos a procesar los archivos..
            Else
                'Cancelamos la operación..
            End If
        Else
            Dim nf As New info_avanzada
            nf.aviso_extendido(main.TIPO_AVISO.CRITICAL, "No hay ningún archivo para procesar.")
            If nf.ShowDialog() = DialogResult.Yes Then
            End If
        End If
    End Sub
    Sub Procesar()
        Dim n As Integer = 0                    'Lo usamos como contador para mostrar el progreso del proceso al usuario...
        Dim nf As Integer = 0                   'Lo usamos para contabilizar los archivos renombrados..
        For x As Integer = 0 To lista.Rows.Count - 1
            PROGRESO(n, lista.Rows.Count)       'Avisamos al usuario del progreso..
            If CancelarOperacion() Then Exit For    'Verificamos si se ha solicitado detener el proceso..
            If soloSeleccionados.Checked Then           'Si el checkbox esta marcado, quiere decir que se deben procesar solo los archivos seleccionados..
                If lista.Rows(n).Selected = False Then GoTo saltar 'Si el archivo no esta seleccionado lo saltamos..
            End If
            Dim file As String = lista.Item(cruta.Index, n).Value
            Dim titulo As String = lista.Item(ctitulo1.Index, n).Value
            estado.Text = "Procesando: " & n & " de " & lista.Rows.Count
            Application.DoEvents()                  'Mostramos información al usuario..                        
            Dim ntitulo As String = titulo           'Partimos del título actual del archivo...
            If opc1.Checked Then                                    'Si el usuario a solicitado reemplazar cadenas de caracteres...
                Try
                    ntitulo = ntitulo.ToLower.Replace(campo1a.Text.ToLower, campo1b.Text.ToLower)
                Catch ex As Exception

                End Try
            End If
            If opc2.Checked Then                                    'Borrar los primeros X caracteres del titulo..
                Try
                    Dim cchardelete As Integer = Convert.ToInt32(campo2.Value)  'Obtenemos el número de caracteres que se han de borrar..
                    Dim sendr As String = ntitulo.Substring(0, cchardelete)   'Obtenemos una subcadena para eliminar de nuestro titulo..                    
                    ntitulo = ntitulo.Substring(sendr.Length)                 'Quitamos la subcadena del principio del titulo..
                Catch ex As Exception

                End Try
            End If
            If opc3.Checked Then                                    'Insertar cadena al principio
                Try
                    ntitulo = campo3.Text.ToLower & ntitulo.ToLower
                Catch ex As Exception

                End Try
            End If
            If opc4.Checked Then                                    'Insertar al final
                Try
                    ntitulo = ntitulo.ToLower & campo4.Text.ToLower
                Catch ex As Exception

                End Try
            End If
            If opc5.Checked Then
                Try
                    ntitulo = ntitulo.ToLower
                    ntitulo = ntitulo.Replace("á", "a")
                    ntitulo = ntitulo.Replace("é", "e")
                    ntitulo = ntitulo.Replace("í", "i")
                    ntitulo = ntitulo.Replace("ó", "o")
                    ntitulo = ntitulo.Replace("ú", "u")
                Catch ex As Exception

                End Try
            End If
            If opc6.Checked Then
                Try
                    ntitulo = ntitulo.Replace("(", "[")
                    ntitulo = ntitulo.Replace(")", "]")
                Catch ex As Exception

                End Try
            End If
            If cfgMayusculas.Checked Then
                ntitulo = ntitulo.ToUpper           'Convertimos a mayúsculas sólo si ha sido solicitado por el usuario..
            ElseIf cfgMinusculas.Checked Then
                ntitulo = ntitulo.ToLower           'Convertimos a minúsculas solo si ha sido solicitado por el usuario..
            Else
                ntitulo = GetNormalName(ntitulo)
                ntitulo = MaximizarCadenasDetalles(ntitulo)
            End If
            If titulo <> ntitulo Then   'No es necesario renombrar el archivo si el título no ha sido modificado..
                Dim extension As String = System.IO.Path.GetExtension(file)    'Obtenemos la extensión del archivo..
                Try
                    If titulo.ToLower = ntitulo.ToLower Then
                        '****Workaround*****
                        'Workaround for windows FS.. This workaround is necessary to rename correctly some files which title is changed only in terms of capitalization. Example: Nombre1 -> nombre1 (only first letter changed) 
                        'The following code fixes the windows bug that sometimes occur when renaming some files...
                        'Unfortunately this code introduces a hard dependency with the windows OS..
                        'And it makes this program to crash when try to run it on other operating system... At this moment I will accept this.

                        Dim temp As String = "AUXVO"
                        My.Computer.FileSystem.RenameFile(file, temp)      'Renombramos el archivo a un nombre temporal..
                        file = file.Replace(System.IO.Path.GetFileName(file), temp)     'Actualizamos la ubicación del archivo después de renombrarlo..
                        My.Computer.FileSystem.RenameFile(file, ntitulo & extension)   'Ahora cumplimos nuestro objetivo, renombrar el archivo..
                        file = file.Replace(System.IO.Path.GetFileName(file), ntitulo & extension)
                    Else
                        My.Computer.FileSystem.RenameFile(file, ntitulo & extension)   'Renombramos el archivo...
                    End If

                    Dim file_modificado As String = lista.Item(cruta.Index, n).Value
                    Dim nombrecorto As String = System.IO.Path.GetFileName(file_modificado)
                    Dim nruta As String = file_modificado.Replace(nombrecorto, ntitulo & extension)      'Actualizamos el datagridview con la ruta nueva..
                    'Actualizamos el control..
                    lista.Item(cruta.Index, n).Value = nruta
                    lista.Item(ctitulo1.Index, n).Value = ntitulo
                    nf += 1
                Catch ex2 As Exception

                End Try
            Else

            End If
saltar:
            n += 1                              'Incrementamos el contador solo para mostrar el progreso de la operación... 
        Next
        PROGRESO(False)                  'Ocultamos el indicador de progreso..
        Dim info As New info_avanzada                'Mostramos información al usuario..
        info.aviso_extendido(main.TIPO_AVISO.DONE, "Archivos procesados: " & n & Chr(13) & "Archivos modificados: " & nf)
        If info.ShowDialog() = DialogResult.Yes Then
        Else

        End If
    End Sub
    Public Function MaximizarCadenasDetalles(ByVal str As String) As String
        Try
            Dim CadenaOriginal As String = str
            Dim resultado As String = ""                              'Contendra la cadena resultante...
            Dim caracter As String = ""
            Dim EstadoGrupo As Boolean = False
            For x As Integer = 0 To CadenaOriginal.Length - 1       'Obtenemos cada carácter de la cadena..
                caracter = CadenaOriginal(x).ToString    'Obtenemos el carácter actual..
                If caracter = "[" Then EstadoGrupo = True     'Comienza un grupo: sus caracteres se convertiran a mayúsculas..
                If caracter = "]" Then EstadoGrupo = False    'Termina el grupo..
                If EstadoGrupo = False Then
                    resultado += caracter  'Fuera de un grupo el carácter se agrega sin cambios...
                Else
                    resultado += caracter.ToUpper              'Dentro de un grupo agregamos el carácter en mayúsculas..
                End If
            Next
            Return resultado             'Devolvemos el resultado..
        Catch ex As Exception
            Return str
        End Try
    End Function
    Public Function GetNormalName(ByVal str As String) As String
        Dim Original As String = str
        Dim Palabras() As String = Original.Split(" ")      'Creamos un array de palabras usando el espacio en blanco como delimitador..
        Dim ContadorCaracteres As Integer = 0               'Lo usaremos para poder recorrer cada carácter en la palabra...
        Dim PalabraNueva As String = ""                     'Aqui construimos la palabra en proceso, carácter a carácter...
        Dim CadenaMayusculas As String = ""                 'En esta variable almacenamos todas las palabras modificadas...
        Dim UmbralMayusculas As Integer = 3                 'Usado para limitar la longitud de las palabras que serán normalizadas..
        'Definimos variables usadas para corregir algunos errores...
        Dim PrimeraLetra As String
        Dim OtherWord As String
        Try
            'A partir de aquí procesamos cada palabra de la cadena lista
            For Each Palabra As String In Palabras
                ContadorCaracteres = 0                          'Reseteamos el contador de caracteres.. esto es muy importante
                PalabraNueva = ""                               'Dejamos vacio el buffer...
                Palabra = Palabra.ToLower                       'Convertimos la palabra tratada a minusculas...
                While ContadorCaracteres < Palabra.Length
                    If ContadorCaracteres = 0 Then              'Caracter inicial de la palabra..                    
                        If Palabra.Length > UmbralMayusculas Then          'Solo se normalizaran las palabras mayores a X caracteres...
                            PalabraNueva = Palabra(ContadorCaracteres)  'Obtenemos el primer carácter y lo convertimos a mayúscula.                       
                            PalabraNueva = PalabraNueva.ToString.ToUpper  'Convertimos la primera letra a mayúsculas...
                        Else
                            PalabraNueva = Palabra(ContadorCaracteres)  'No tocamos la palabra...
                        End If
                    Else
                        PalabraNueva += Palabra(ContadorCaracteres) 'Caracterres no iniciales
                    End If
                    ContadorCaracteres += 1                     'Incrementamos el contador de caracteres...
                End While
                If CadenaMayusculas = "" Then
                    CadenaMayusculas = PalabraNueva
                Else
                    CadenaMayusculas = CadenaMayusculas & " " & PalabraNueva
                End If
                'Procesaremos el siguiente palabra.. las palabras se van agregando a la cadena porque cadena mayusculas deberia tener una frase... 
            Next
            While CadenaMayusculas.Contains("  ") = True 'Esto es un parche, aveces pueden quedar espacios de más, mediante esta línea solucionamos los errores ocasionados por algunas palabras que pudieran tener espacios...
                CadenaMayusculas = CadenaMayusculas.Replace("  ", " ")      'Si queda algún espacio demas es eliminado...
            End While
            PrimeraLetra = CadenaMayusculas.Substring(0, 1)        'Parche usado para solucionar problemas con los grupos.. primero tomamos el primer digito para hacerlo upper, ya que los corchetes del grupo convierten el primer carácter en minuscula..
            PrimeraLetra = PrimeraLetra.ToUpper
            OtherWord = CadenaMayusculas.Substring(1, CadenaMayusculas.Length - 1) 'El resto de la frase va acompañado..
            CadenaMayusculas = PrimeraLetra & OtherWord 'Por último unimos nuestra primera letra... esto solo es un parche.. pero bueno..
            Return CadenaMayusculas
        Catch ex As Exception
            Return str
        End Try
    End Function
    Private Sub directorio_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles directorio.TextChanged
        If My.Computer.FileSystem.DirectoryExists(directorio.Text) Then
            btnDIR.Enabled = True
            btnFOLDER.Enabled = True
        Else
            btnDIR.Enabled = False
            btnFOLDER.Enabled = False
        End If
    End Sub
    Private Sub btnFOLDER_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFOLDER.Click
        Try
            If My.Computer.FileSystem.DirectoryExists(directorio.Text) Then
                System.Diagnostics.Process.Start(directorio.Text)
            Else
                btnFOLDER.Enabled = False
                Dim m As New info_avanzada
                m.aviso_extendido(main.TIPO_AVISO.CRITICAL, "El directorio indicado no éxiste.")
                If m.ShowDialog() = DialogResult.Yes Then    'Avisamos al usuario sobre el error.
                End If
            End If
        Catch ex As Exception
            btnFOLDER.Enabled = False
            Dim m As New info_avanzada
            m.aviso_extendido(main.TIPO_AVISO.CRITICAL, "El directorio indicado no éxiste.")
            If m.ShowDialog() = DialogResult.Yes Then    'Avisamos al usuario sobre el error.
            End If
        End Try
    End Sub
    Private Sub renombrador_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        tcontrol.Enabled = False
    End Sub
    Private Sub renombrador_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        tcontrol.Enabled = True
    End Sub
    Private Sub tcontrol_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tcontrol.Tick
        evaluar_estado()
    End Sub
    Private Sub btnCANCELOP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCANCELOP.Click
        SOLICITUD_CANCELAR = True               'Marcamos que se ha pedido cancelar la operación en curso...
    End Sub
End Class
