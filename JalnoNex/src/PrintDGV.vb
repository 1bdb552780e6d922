Imports System.Drawing.Printing

''' <summary>
''' Imprime una tabla tal como se ve: sus columnas visibles en el orden de pantalla, con una fila de
''' cabecera y tantas páginas como hagan falta. El ancho de cada columna es el de pantalla ajustado
''' al ancho de la página. La impresora se elige en el PrintDialog.
''' </summary>
Public Class PrintDGV

    Private Shared WithEvents documento As PrintDocument
    Private Shared tabla As DataGridView
    Private Shared columnas As List(Of DataGridViewColumn)
    Private Shared fila_actual As Integer

    Public Shared Sub Print_DataGridView(ByVal dgv As DataGridView)
        tabla = dgv
        columnas = New List(Of DataGridViewColumn)
        For posicion As Integer = 0 To dgv.Columns.Count - 1
            For Each columna As DataGridViewColumn In dgv.Columns
                If columna.Visible And columna.DisplayIndex = posicion Then columnas.Add(columna)
            Next
        Next

        Try
            documento = New PrintDocument
            documento.DocumentName = "VideOrganizer"
            Dim dialogo As New PrintDialog
            dialogo.Document = documento
            dialogo.UseEXDialog = True
            If dialogo.ShowDialog() = DialogResult.OK Then
                documento.Print()
            End If
        Catch ex As Exception
            Dim aviso As New info_avanzada
            aviso.aviso_extendido(main.TIPO_AVISO.CRITICAL, "No se ha podido imprimir la tabla." & vbCr & vbCr & ex.Message)
            If aviso.ShowDialog = DialogResult.Yes Then
            End If
        End Try
    End Sub

    Private Shared Sub documento_BeginPrint(ByVal sender As Object, ByVal e As PrintEventArgs) Handles documento.BeginPrint
        fila_actual = 0
    End Sub

    Private Shared Sub documento_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles documento.PrintPage
        Dim area As Rectangle = e.MarginBounds
        Dim ancho_total As Integer = 0
        For Each columna As DataGridViewColumn In columnas
            ancho_total += columna.Width
        Next
        If ancho_total = 0 Then
            e.HasMorePages = False
            Exit Sub
        End If
        Dim escala As Single = CSng(area.Width / ancho_total)

        Dim fuente As Font = tabla.DefaultCellStyle.Font
        If fuente Is Nothing Then fuente = tabla.Font
        Dim fuente_cabecera As New Font(fuente, FontStyle.Bold)
        Dim alto As Single = fuente.GetHeight(e.Graphics) + 6
        Dim formato As New StringFormat
        formato.LineAlignment = StringAlignment.Center
        formato.Trimming = StringTrimming.EllipsisCharacter
        formato.FormatFlags = StringFormatFlags.NoWrap

        ' Cabecera en cada página
        Dim x As Single = area.Left
        Dim y As Single = area.Top
        For Each columna As DataGridViewColumn In columnas
            Dim celda As New RectangleF(x, y, columna.Width * escala, alto)
            e.Graphics.FillRectangle(Brushes.LightGray, celda)
            e.Graphics.DrawRectangle(Pens.Black, celda.X, celda.Y, celda.Width, celda.Height)
            e.Graphics.DrawString(columna.HeaderText, fuente_cabecera, Brushes.Black, celda, formato)
            x += celda.Width
        Next
        y += alto

        ' Filas hasta llenar la página
        While fila_actual < tabla.Rows.Count AndAlso y + alto <= area.Bottom
            Dim fila As DataGridViewRow = tabla.Rows(fila_actual)
            If Not fila.IsNewRow Then
                Dim color_texto As Color = fila.InheritedStyle.ForeColor
                If color_texto.IsEmpty Then color_texto = Color.Black
                Dim pincel As New SolidBrush(color_texto)
                x = area.Left
                For Each columna As DataGridViewColumn In columnas
                    Dim celda As New RectangleF(x, y, columna.Width * escala, alto)
                    Dim valor As Object = fila.Cells(columna.Index).FormattedValue
                    If TypeOf valor Is Image Then
                        Dim img As Image = DirectCast(valor, Image)
                        Dim lado As Single = Math.Min(celda.Height - 2, celda.Width - 2)
                        If lado > 0 Then e.Graphics.DrawImage(img, celda.X + (celda.Width - lado) / 2, celda.Y + 1, lado, lado)
                    Else
                        e.Graphics.DrawString("" & valor, fuente, pincel, celda, formato)
                    End If
                    e.Graphics.DrawRectangle(Pens.Gray, celda.X, celda.Y, celda.Width, celda.Height)
                    x += celda.Width
                Next
                pincel.Dispose()
                y += alto
            End If
            fila_actual += 1
        End While

        e.HasMorePages = fila_actual < tabla.Rows.Count
    End Sub

End Class
