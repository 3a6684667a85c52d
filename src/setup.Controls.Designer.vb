Partial Class setup
    Inherits System.Windows.Forms.Form

    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents KonfigurationLadenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KonfigurationSpeichernToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HexDateiErstellenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ZendaTiaProgrammierenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ZendaTiaSetupBeendenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents Radumfang_Tachoimpulse As System.Windows.Forms.TabPage
    Friend WithEvents Wegstrecken As System.Windows.Forms.TabPage
    Friend WithEvents Speedprogression As System.Windows.Forms.CheckBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Blink_NotLauf As System.Windows.Forms.CheckBox
    Friend WithEvents BlinkRain_for_Cross As System.Windows.Forms.CheckBox
    Friend WithEvents LED_Test As System.Windows.Forms.CheckBox
    Friend WithEvents Blink_15sek_Cross As System.Windows.Forms.CheckBox
    Friend WithEvents Blink_2sek_Cross As System.Windows.Forms.CheckBox
    Friend WithEvents Blink_15sek_Regen As System.Windows.Forms.CheckBox
    Friend WithEvents Blink_2sek_Regen As System.Windows.Forms.CheckBox
    Friend WithEvents Notlauf_Dynamisch As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Reifenbreite As System.Windows.Forms.NumericUpDown
    Friend WithEvents reifengröße_zeichen As System.Windows.Forms.Label
    Friend WithEvents Felgendurchmesser As System.Windows.Forms.NumericUpDown
    Friend WithEvents Querschnitt As System.Windows.Forms.NumericUpDown
    Friend WithEvents radumfang As System.Windows.Forms.NumericUpDown
    Friend WithEvents umfang_direkt As System.Windows.Forms.CheckBox
    Friend WithEvents berechne_radumfang As System.Windows.Forms.Button
    Friend WithEvents tacho As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ProgressionTable As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Hex_schalter As System.Windows.Forms.DataGridView
    Friend WithEvents Intervall_Box As System.Windows.Forms.NumericUpDown
    Friend WithEvents Offset_box As System.Windows.Forms.NumericUpDown
    Friend WithEvents NoSignal_box As System.Windows.Forms.NumericUpDown
    Friend WithEvents NotIntervall_box As System.Windows.Forms.NumericUpDown
    Friend WithEvents pumpstoesse_box As System.Windows.Forms.NumericUpDown
    Friend WithEvents tstrecke_box As System.Windows.Forms.NumericUpDown
    Friend WithEvents rstrecke_box As System.Windows.Forms.NumericUpDown
    Friend WithEvents PumpCross_Box As System.Windows.Forms.NumericUpDown
End Class
