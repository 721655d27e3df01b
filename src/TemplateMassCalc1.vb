<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class TemplateMassCalc1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' ToolTip1, NotifyIcon1 and BackgroundWorker1 are components rather than controls, so
    ''' disposing the form's Controls collection does not dispose them. They are released either
    ''' through a container such as this one or by their own Dispose.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' These fields are declared WithEvents, so any Handles clause that names one of them stops
    ''' compiling if the field is renamed. Assigning a new object to such a field detaches the
    ''' Handles-bound handlers from the old object and attaches them to the new one. Assigning
    ''' Nothing leaves them attached to no object.
    ''' </summary>
    Friend WithEvents txbSequence As System.Windows.Forms.TextBox
    Friend WithEvents lblSequence As System.Windows.Forms.Label
    Friend WithEvents btnFindMass As System.Windows.Forms.Button
    Friend WithEvents RdbMonoisotopicMass As System.Windows.Forms.RadioButton
    Friend WithEvents RdbAverageMass As System.Windows.Forms.RadioButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ckbN15 As System.Windows.Forms.CheckBox
    Friend WithEvents ckbAlkCysteine As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chkPyroGlutamate As System.Windows.Forms.CheckBox
    Friend WithEvents chbUserDefinedMass As System.Windows.Forms.CheckBox
    Friend WithEvents txbAddMass As System.Windows.Forms.TextBox
    Friend WithEvents lblMass2Add As System.Windows.Forms.Label
    Friend WithEvents lblBaseResidue As System.Windows.Forms.Label
    Friend WithEvents txbUserResidue As System.Windows.Forms.TextBox
    Friend WithEvents txbIons As System.Windows.Forms.TextBox
    Friend WithEvents lblProdIonBox As System.Windows.Forms.Label
    Friend WithEvents chbRandK As System.Windows.Forms.CheckBox
    Friend WithEvents Chb_Acetylation As System.Windows.Forms.CheckBox
    Friend WithEvents lblmz2 As System.Windows.Forms.Label
    Friend WithEvents lblmz3 As System.Windows.Forms.Label
    Friend WithEvents lblmz1 As System.Windows.Forms.Label
    Friend WithEvents txbmz2 As System.Windows.Forms.TextBox
    Friend WithEvents txbmz1 As System.Windows.Forms.TextBox
    Friend WithEvents lblOutputMass As System.Windows.Forms.Label
    Friend WithEvents txbMass As System.Windows.Forms.TextBox
    Friend WithEvents txbmz3 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkbxNtermEthyl As System.Windows.Forms.CheckBox
    Friend WithEvents rdbC12diethyl As System.Windows.Forms.RadioButton
    Friend WithEvents rdbC13diethyl As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolStripMenuResidueCode As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RArginineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NAsparagineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CCysteineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QGlutamineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HHistidineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IIsoleucineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MMethionineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PProlineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TThreonineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents YTyrosineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents U80SeCysteineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents X78SeCysteineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Carboxymethyl80SeCysteineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Carboxymethyl78SeCystToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CarboxymethylCysteineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CarboxymethylCysteineToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CarboxymethylCysteineToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PyroglutamateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BUserDefinedResidueMassToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OPyrrolysineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JPhosphoSerineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PhosphoThreonineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PhosphoTyrosineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txb_Glucose_A As System.Windows.Forms.TextBox
    Friend WithEvents txb_GalN_B As System.Windows.Forms.TextBox
    Friend WithEvents txb_Glucose_B As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txb_Neu5Gc_b As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txb_Neu5Gc_a As System.Windows.Forms.TextBox
    Friend WithEvents chkBox_Glycan_A As System.Windows.Forms.CheckBox
    Friend WithEvents chkBox_Glycan_C As System.Windows.Forms.CheckBox
    Friend WithEvents txb_Galactose_C As System.Windows.Forms.TextBox
    Friend WithEvents txb_Mannose_C As System.Windows.Forms.TextBox
    Friend WithEvents txb_Fucose_C As System.Windows.Forms.TextBox
    Friend WithEvents txb_Sialic_C As System.Windows.Forms.TextBox
    Friend WithEvents txb_Nacetyl_C As System.Windows.Forms.TextBox
    Friend WithEvents txb_GalN_C As System.Windows.Forms.TextBox
    Friend WithEvents txb_Glucose_C As System.Windows.Forms.TextBox
    Friend WithEvents txb_Neu5Gc_C As System.Windows.Forms.TextBox
    Friend WithEvents grBox_NST_C As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_N_C As System.Windows.Forms.RadioButton
    Friend WithEvents rdb_S_C As System.Windows.Forms.RadioButton
    Friend WithEvents rdb_T_C As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents chb_Hexose As System.Windows.Forms.CheckBox
    Friend WithEvents txb_Hexose_number As System.Windows.Forms.TextBox
    Friend WithEvents chb_G2F_number As System.Windows.Forms.CheckBox
    Friend WithEvents txb_G2F_number As System.Windows.Forms.TextBox
    Friend WithEvents chb_HexNAc_number As System.Windows.Forms.CheckBox
    Friend WithEvents txb_HexNAc_number As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Mass of a proton in unified atomic mass units (daltons), not of a hydrogen atom, which is
    ''' about 1.007825 because it includes an electron. Adding z protons to a neutral mass M and
    ''' dividing by z gives the m/z of the [M+zH]z+ ion. For example, M = 1000 and z = 2 give (1000
    ''' + 2.014552904642) / 2 = 501.007276452321. Using the hydrogen-atom mass instead would raise
    ''' every m/z by about 0.00055, whatever the charge. A Const with no access modifier is Private,
    ''' so every part of this partial class can see it but nothing outside it can.
    ''' </summary>
    Const conProtonMass As Double = 1.007276452321

End Class
