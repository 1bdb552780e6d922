' SCAFFOLD (temporary, removed by the Estadísticas work): control declarations
Partial Class Estadísticas
    Private components As System.ComponentModel.IContainer
    Friend WithEvents Contiene As System.Windows.Forms.CheckBox
    Friend WithEvents btn_filtrar_x_seleccion As System.Windows.Forms.Button
    Friend WithEvents Tabs As System.Windows.Forms.TabControl
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents M7 As System.Windows.Forms.Label
    Friend WithEvents M6 As System.Windows.Forms.Label
    Friend WithEvents G7 As System.Windows.Forms.Label
    Friend WithEvents G9 As System.Windows.Forms.Label
    Friend WithEvents G5 As System.Windows.Forms.Label
    Friend WithEvents M5 As System.Windows.Forms.Label
    Friend WithEvents G6 As System.Windows.Forms.Label
    Friend WithEvents G8 As System.Windows.Forms.Label
    Friend WithEvents G4 As System.Windows.Forms.Label
    Friend WithEvents M4 As System.Windows.Forms.Label
    Friend WithEvents G3 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents M3 As System.Windows.Forms.Label
    Friend WithEvents G2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents M1 As System.Windows.Forms.Label
    Friend WithEvents M2 As System.Windows.Forms.Label
    Friend WithEvents G0 As System.Windows.Forms.Label
    Friend WithEvents G1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents lista1 As System.Windows.Forms.DataGridView
    Friend WithEvents a1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents a2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents lista7 As System.Windows.Forms.DataGridView
    Friend WithEvents h1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents h2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
    Friend WithEvents lista8 As System.Windows.Forms.DataGridView
    Friend WithEvents i1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents i2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents lista2 As System.Windows.Forms.DataGridView
    Friend WithEvents b1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents b2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents lista3 As System.Windows.Forms.DataGridView
    Friend WithEvents c1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents lista4 As System.Windows.Forms.DataGridView
    Friend WithEvents d1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents lista5 As System.Windows.Forms.DataGridView
    Friend WithEvents e1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents e2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents lista6 As System.Windows.Forms.DataGridView
    Friend WithEvents f1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents f2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TabPage10 As System.Windows.Forms.TabPage
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents categoria As System.Windows.Forms.ComboBox
    Friend WithEvents pcfg As System.Windows.Forms.Panel
    Friend WithEvents vistasPredefinidas As System.Windows.Forms.ComboBox
    Friend WithEvents trkThickness As System.Windows.Forms.TrackBar
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents trkIncline As System.Windows.Forms.TrackBar
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents trkRotation As System.Windows.Forms.TrackBar
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PieChart1 As Nexus.Windows.Forms.PieChart
    Friend WithEvents pcfgHIDE As System.Windows.Forms.Panel
    Friend WithEvents chkShowEdges As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoSizeRadius As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowToolTips As System.Windows.Forms.CheckBox
    Friend WithEvents trkRadius As System.Windows.Forms.TrackBar
    Friend WithEvents trkSurfaceBrightness As System.Windows.Forms.TrackBar
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents trkFocusedSurfaceBrightness As System.Windows.Forms.TrackBar
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents trkFocusedEdgeBrightness As System.Windows.Forms.TrackBar
    Friend WithEvents trkSurfaceTransparency As System.Windows.Forms.TrackBar
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents trkEdgeBrightness As System.Windows.Forms.TrackBar
    Friend WithEvents trkFocusedSurfaceTransparency As System.Windows.Forms.TrackBar
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents estado As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents aviso As System.Windows.Forms.Label
    Friend WithEvents extend_imagen As System.Windows.Forms.PictureBox
    Friend WithEvents SFD As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents tcontrol As System.Windows.Forms.Timer
    Public tipo_lista_actual As Boolean
End Class
Namespace Global.Nexus.Windows.Forms
    Public Class PieChart
        Inherits System.Windows.Forms.Control
        Public Enum TextDisplayTypes
            Always
        End Enum
        Public Property Radius As Single
        Public Property Thickness As Single
        Public Property TextDisplayMode As TextDisplayTypes
    End Class
End Namespace
