<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VisorCaratulas
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ldirector As System.Windows.Forms.Label
    Friend WithEvents ldescripcion As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lreparto As System.Windows.Forms.TextBox
    Friend WithEvents aux07 As System.Windows.Forms.PictureBox
    Friend WithEvents aux12 As System.Windows.Forms.PictureBox
    Friend WithEvents auxTP As System.Windows.Forms.PictureBox
    Friend WithEvents aux18 As System.Windows.Forms.PictureBox
    Friend WithEvents aux16 As System.Windows.Forms.PictureBox
    Friend WithEvents PEGI1 As System.Windows.Forms.PictureBox
    Friend WithEvents btn_next As System.Windows.Forms.Button
    Friend WithEvents btn_prev As System.Windows.Forms.Button
    Friend WithEvents contador_total As System.Windows.Forms.NumericUpDown
    Friend WithEvents contador_actual As System.Windows.Forms.NumericUpDown
    Friend WithEvents dir_actual As System.Windows.Forms.TextBox
    Friend WithEvents btn_del As System.Windows.Forms.Button
    Friend WithEvents btn_apply As System.Windows.Forms.Button
    Friend WithEvents caratula As System.Windows.Forms.PictureBox
    Friend WithEvents iTOP As System.Windows.Forms.PictureBox
    Friend WithEvents iLEFT As System.Windows.Forms.PictureBox
    Friend WithEvents iRIGHT As System.Windows.Forms.PictureBox
    Friend WithEvents iDOWN As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents iDETALLES As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents iAUX As System.Windows.Forms.PictureBox
    Friend WithEvents iNULL As System.Windows.Forms.PictureBox
    Friend WithEvents iconoFORMATO1 As System.Windows.Forms.PictureBox
    Friend WithEvents e_full As System.Windows.Forms.PictureBox
    Friend WithEvents format5 As System.Windows.Forms.PictureBox
    Friend WithEvents e_rip As System.Windows.Forms.PictureBox
    Friend WithEvents f_hd As System.Windows.Forms.PictureBox
    Friend WithEvents e_line As System.Windows.Forms.PictureBox
    Friend WithEvents f_hddvd As System.Windows.Forms.PictureBox
    Friend WithEvents e_scr As System.Windows.Forms.PictureBox
    Friend WithEvents f_dvd As System.Windows.Forms.PictureBox
    Friend WithEvents e_cam As System.Windows.Forms.PictureBox
    Friend WithEvents f_br As System.Windows.Forms.PictureBox
    Friend WithEvents iconoFORMATO2 As System.Windows.Forms.PictureBox
    Friend WithEvents iconoPAIS As System.Windows.Forms.PictureBox
    Friend WithEvents iiraq As System.Windows.Forms.PictureBox
    Friend WithEvents iaustria As System.Windows.Forms.PictureBox
    Friend WithEvents ijpn As System.Windows.Forms.PictureBox
    Friend WithEvents ifrn As System.Windows.Forms.PictureBox
    Friend WithEvents ibrs As System.Windows.Forms.PictureBox
    Friend WithEvents ifinlandia As System.Windows.Forms.PictureBox
    Friend WithEvents iusa As System.Windows.Forms.PictureBox
    Friend WithEvents iita As System.Windows.Forms.PictureBox
    Friend WithEvents iesp As System.Windows.Forms.PictureBox
    Friend WithEvents ibel As System.Windows.Forms.PictureBox
    Friend WithEvents iestonia As System.Windows.Forms.PictureBox
    Friend WithEvents iuk As System.Windows.Forms.PictureBox
    Friend WithEvents iisr As System.Windows.Forms.PictureBox
    Friend WithEvents iegp As System.Windows.Forms.PictureBox
    Friend WithEvents iaus As System.Windows.Forms.PictureBox
    Friend WithEvents iescocia As System.Windows.Forms.PictureBox
    Friend WithEvents irus As System.Windows.Forms.PictureBox
    Friend WithEvents iire As System.Windows.Forms.PictureBox
    Friend WithEvents ichn As System.Windows.Forms.PictureBox
    Friend WithEvents iarg As System.Windows.Forms.PictureBox
    Friend WithEvents idinamarca As System.Windows.Forms.PictureBox
    Friend WithEvents inzl As System.Windows.Forms.PictureBox
    Friend WithEvents igre As System.Windows.Forms.PictureBox
    Friend WithEvents ican As System.Windows.Forms.PictureBox
    Friend WithEvents iale As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents ihongkong As System.Windows.Forms.PictureBox
    Friend WithEvents ibulgaria As System.Windows.Forms.PictureBox
    Friend WithEvents iholanda As System.Windows.Forms.PictureBox
    Friend WithEvents iND As System.Windows.Forms.PictureBox
    Friend WithEvents itailandia As System.Windows.Forms.PictureBox
    Friend WithEvents isuecia As System.Windows.Forms.PictureBox
    Friend WithEvents irumania As System.Windows.Forms.PictureBox
    Friend WithEvents ipolonia As System.Windows.Forms.PictureBox
    Friend WithEvents inoruega As System.Windows.Forms.PictureBox
    Friend WithEvents iconoPUNTUACION As System.Windows.Forms.PictureBox
    Friend WithEvents iSCORE10 As System.Windows.Forms.PictureBox
    Friend WithEvents iSCORE09 As System.Windows.Forms.PictureBox
    Friend WithEvents iSCORE04 As System.Windows.Forms.PictureBox
    Friend WithEvents iSCORE08 As System.Windows.Forms.PictureBox
    Friend WithEvents iSCORE03 As System.Windows.Forms.PictureBox
    Friend WithEvents iSCORE07 As System.Windows.Forms.PictureBox
    Friend WithEvents iSCORE02 As System.Windows.Forms.PictureBox
    Friend WithEvents iSCORE06 As System.Windows.Forms.PictureBox
    Friend WithEvents iSCORE01 As System.Windows.Forms.PictureBox
    Friend WithEvents iSCORE05 As System.Windows.Forms.PictureBox
    Friend WithEvents iSCORE00 As System.Windows.Forms.PictureBox
    Friend WithEvents aux99 As System.Windows.Forms.PictureBox
    Friend WithEvents parrilla As System.Windows.Forms.WebBrowser
    Friend WithEvents foot As System.Windows.Forms.RichTextBox
    Friend WithEvents head As System.Windows.Forms.RichTextBox
    Friend WithEvents fondoWood As System.Windows.Forms.PictureBox
    Friend WithEvents pVideOpedia As System.Windows.Forms.Panel
    Friend WithEvents logoVideOpedia As System.Windows.Forms.PictureBox
    Friend WithEvents tcontrolBuscador As System.Windows.Forms.Timer

    Public CuentaAdministrador As Boolean = False
    Public vVideopediaDescarga As Boolean = False
    Public vVideopediaMostrar As Boolean = False
    Public d_imagenes As String
    Public t_busq As Integer
    Public busqueda As String
    Public RATE_ACTUAL As String
    Public img_actual As String = ""
    Public CALIDAD_ACTUAL As String = ""
    Public PAIS_ACTUAL As String = ""
    Public PUNTUACION_ACTUAL As String = ""
    Public CANCELAR As Boolean = False
    Public cargarVideoPedia As Boolean = False
    Public buscarEnVideoPedia As String = ""
    Private contEspera As Integer = 0
    Private seleccion1 As String = ""
    Private seleccion2 As String = ""

    Public Sub New()
        InitializeComponent()
    End Sub
End Class
