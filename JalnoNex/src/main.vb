' Declares the fields of the main WinForms form. These include grid text columns, tool strip
' buttons and menu items, panels, rich text boxes, a timer and a web browser, followed by private
' references and flags that hold the form's state. The controls are Friend WithEvents, so any
' handler that names one in a Handles clause is rewired automatically whenever the field is
' reassigned. The state fields carry no initializers, so each starts at its type's default until
' code of the class sets it.
Imports VideOrganizerPC
Imports VideOrganizerTB

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class main
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Eight DataGridView text columns; a column declared here shows nothing until it is added to a
    ''' grid's Columns collection.
    ''' </summary>
    Friend WithEvents cpais As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cgenero As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents caño As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ctamaño As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ccalidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cformato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cfecha_mod As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents csinopsis As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents VerTaquillaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents phide2 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Three RichTextBox fields with foot, movie and header in their names; as WithEvents fields,
    ''' their Handles-bound events follow whichever instance the field currently holds.
    ''' </summary>
    Friend WithEvents Export_int_foot As System.Windows.Forms.RichTextBox
    Friend WithEvents Export_int_movie As System.Windows.Forms.RichTextBox
    Friend WithEvents Export_int_header As System.Windows.Forms.RichTextBox
    ''' <summary>
    ''' menu_principal is a ToolStrip. Of the mp_btn_ fields, only 02, 04 and 23 are
    ''' ToolStripDropDownButton, so only those three carry a DropDownItems collection for menu
    ''' items; the rest are plain ToolStripButton.
    ''' </summary>
    Friend WithEvents menu_principal As System.Windows.Forms.ToolStrip
    Friend WithEvents mp_btn_02 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents mp_btn_00 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mp_btn_01 As System.Windows.Forms.ToolStripButton
    Friend WithEvents btn_N_bbdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btn_L_bbdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mp_btn_03 As System.Windows.Forms.ToolStripButton
    Friend WithEvents mp_btn_06 As System.Windows.Forms.ToolStripButton
    Friend WithEvents mp_btn_05 As System.Windows.Forms.ToolStripButton
    Friend WithEvents mp_btn_04 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripMenuItem14 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem15 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mp_btn_09 As System.Windows.Forms.ToolStripButton
    Friend WithEvents mp_btn_10 As System.Windows.Forms.ToolStripButton
    Friend WithEvents mp_btn_11 As System.Windows.Forms.ToolStripButton
    Friend WithEvents mp_btn_07 As System.Windows.Forms.ToolStripButton
    Friend WithEvents mp_btn_08 As System.Windows.Forms.ToolStripButton
    Friend WithEvents mp_btn_12 As System.Windows.Forms.ToolStripButton
    Friend WithEvents mp_btn_14 As System.Windows.Forms.ToolStripButton
    Friend WithEvents mp_btn_19 As System.Windows.Forms.ToolStripButton
    Friend WithEvents mp_btn_22 As System.Windows.Forms.ToolStripButton
    Friend WithEvents mp_btn_25 As System.Windows.Forms.ToolStripButton
    Friend WithEvents mp_btn_13 As System.Windows.Forms.ToolStripButton
    Friend WithEvents mp_btn_15 As System.Windows.Forms.ToolStripButton
    Friend WithEvents mp_btn_16 As System.Windows.Forms.ToolStripButton
    Friend WithEvents mp_btn_17 As System.Windows.Forms.ToolStripButton
    Friend WithEvents mp_btn_18 As System.Windows.Forms.ToolStripButton
    Friend WithEvents OPC_ShowComentarios1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents mp_btn_21 As System.Windows.Forms.ToolStripButton
    Friend WithEvents mp_btn_24 As System.Windows.Forms.ToolStripButton
    Friend WithEvents mp_btn_26 As System.Windows.Forms.ToolStripButton
    Friend WithEvents mp_btn_27 As System.Windows.Forms.ToolStripButton
    Friend WithEvents mp_btn_23 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents UtilizaMayúsculasF4ParaRotarElDiseñoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cobertura1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cobertura2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AsistenteToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btn_autocomplete0 As System.Windows.Forms.Button
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnHideAllPanels As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BuscarPor10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BuscarPor11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents panel_menu As System.Windows.Forms.Panel
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MarcarTodasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DesmarcarTodasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tbComentarios As VORTB.AlphaBlendTextBox
    Friend WithEvents tbSinopsis As VORTB.AlphaBlendTextBox
    Friend WithEvents ToolStripMenuItem16 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A System.Windows.Forms.Timer raises Tick on the UI thread and only while Enabled is True, so
    ''' its handlers may touch the controls above directly without Invoke.
    ''' </summary>
    Friend WithEvents tfade As System.Windows.Forms.Timer
    ''' <summary>
    ''' A WebBrowser field declared WithEvents, so handlers bound to events such as
    ''' DocumentCompleted through Handles stay attached to whatever instance wbhide2 holds.
    ''' </summary>
    Friend WithEvents wbhide2 As System.Windows.Forms.WebBrowser
    Friend WithEvents pregistrar As System.Windows.Forms.Panel
    Friend WithEvents aviso_registro As System.Windows.Forms.Label
    Friend WithEvents CarteleraEspañaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VerPróximosEstrenosEnEspañaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator24 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents YaALaVentaEnDVDBluRayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator27 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PróximamenteALaVentaEnDVDBluRayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator28 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents YaEnAlquilerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PróximamenteEnAlquilerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ÚltimasCríticasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator29 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TrailersDisponiblesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PelículasPorTemasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator31 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TOPFilmaffinityToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem17 As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Private references typed by other classes of the program. Each is Nothing until assigned, so
    ''' any code that reads one before assignment must allow for Nothing.
    ''' </summary>
    Private goCFG As panelConfiguracion
    Private goProgress As progress2
    Private goAsistente As asistente
    Private goSkin As skinMaker
    ''' <summary>
    ''' goFavoritos and goRecomendaciones share the type Favoritos, so they may refer to two
    ''' separate instances of it or to the same one.
    ''' </summary>
    Private goFavoritos As Favoritos
    Private goRecomendaciones As Favoritos
    Private goErroresSistema As ErroresSistema
    Private goVideOpedia As VideOrganizerPC.visorVideopedia
    Private goPanelReproduccion As panelReproduccion


    ''' <summary>
    ''' Both Boolean flags start False until some code of the class sets them.
    ''' </summary>
    Private ESTADO_TOPMOST As Boolean
    Private MODO_CONSUMO_REDUCIDO As Boolean

    ''' <summary>
    ''' ROWFOLDER starts at 0, so before any assignment it cannot be told apart from a value
    ''' explicitly set to 0.
    ''' </summary>
    Private ROWFOLDER As Integer

    Private FA_DESCARGAR_IMAGENES As Boolean

    ''' <summary>
    ''' restartAfterFade starts False, countAfterFade at 0 and fadeOperation at Nothing, not an
    ''' empty string. In VB, Nothing = "" compares True, but calling a member such as Length on
    ''' Nothing throws NullReferenceException.
    ''' </summary>
    Private restartAfterFade As Boolean
    Private countAfterFade As Integer
    Private fadeOperation As String

    ''' <summary>
    ''' Both ordering flags begin False until set.
    ''' </summary>
    Private ORD_ASCENDENTE1 As Boolean
    Private ORD_ASCENDENTE2 As Boolean

    ''' <summary>
    ''' diseñoSeleccionado starts at 0 until a value is assigned.
    ''' </summary>
    Private diseñoSeleccionado As Integer

    ''' <summary>
    ''' ultimaUbicacionXMLFiles is Nothing until assigned; String.IsNullOrEmpty treats both Nothing
    ''' and an empty string as empty, which makes it the usual check before use.
    ''' </summary>
    Private ultimaUbicacionXMLFiles As String


End Class
