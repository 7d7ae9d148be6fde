Partial Class F_G_Gare_Fitasc
    Inherits System.Windows.Forms.Form

    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents EvaluationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TrapMenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SkeetMenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DTrapNewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GaraToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InternazionaleDorsaleAutomaticToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NazionaleCategoriaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NazionaleQualificaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NazionaleCategoriaQualificaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents DorsaleDaSoftwareToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DorsaleDaFederazioneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DorsaleDaSoftwareToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DorsaleDaFederazioneToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DorsaleDaSoftwareToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DorsaleDaFederazioneToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DorsaleDaSoftwareToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DorsaleDaFederazioneToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CompakSporting2013ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SponsorsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Trap3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HeliceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReservedPricesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StandardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WizardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Trap5ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClassaltreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StandardToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpecialiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents Da1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Da10ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Da100ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Da1000ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Da1ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Da10ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Da100ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Da1000ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem

End Class
