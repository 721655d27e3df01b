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
    ''' <summary>
    ''' A Label never receives focus. When UseMnemonic is True, which is the default, an ampersand
    ''' in its Text marks an access key, and Alt with that letter moves focus to the next control in
    ''' tab order after the label. A literal ampersand must be written as two.
    ''' </summary>
    Friend WithEvents lblSequence As System.Windows.Forms.Label
    ''' <summary>
    ''' Click on a Button is raised by a mouse click, by Space or Enter while the button has focus,
    ''' and by PerformClick from code. Any handler bound to it therefore runs the same way in each
    ''' case and cannot assume a mouse was used.
    ''' </summary>
    Friend WithEvents btnFindMass As System.Windows.Forms.Button
    ''' <summary>
    ''' RadioButtons with AutoCheck, the default, uncheck only their siblings in the same parent
    ''' container, so this pair excludes each other only when both sit in one container. Switching
    ''' from one to the other raises CheckedChanged twice, first on the button turning off and then
    ''' on the one turning on. A handler that recomputes on each event runs twice unless it tests
    ''' Checked first.
    ''' </summary>
    Friend WithEvents RdbMonoisotopicMass As System.Windows.Forms.RadioButton
    Friend WithEvents RdbAverageMass As System.Windows.Forms.RadioButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    ''' <summary>
    ''' ToolStripStatusLabel derives from ToolStripItem, not Control, so it never appears in the
    ''' form's Controls and shows only while it is in the Items of a strip such as StatusStrip1. It
    ''' has no Invoke of its own, so code on another thread that updates its Text must marshal
    ''' through the owning strip or the form.
    ''' </summary>
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' CheckedChanged is raised whenever Checked changes, by a click or by an assignment in code.
    ''' Setting this box, or any CheckBox below, while the form is being reset also runs the
    ''' handlers bound to it.
    ''' </summary>
    Friend WithEvents ckbN15 As System.Windows.Forms.CheckBox
    Friend WithEvents ckbAlkCysteine As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chkPyroGlutamate As System.Windows.Forms.CheckBox
    Friend WithEvents chbUserDefinedMass As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Text here is a String, and an empty box yields an empty string rather than Nothing. CDbl and
    ''' Double.Parse throw on blank or non-numeric text and use the current culture's separators.
    ''' Under a culture whose decimal separator is a comma, "1.5" is read with the period as a group
    ''' separator and becomes 15. Double.TryParse returns False instead of throwing.
    ''' </summary>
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
    ''' <summary>
    ''' Friend fields are reachable from any code in the same assembly, not only from this form.
    ''' Windows Forms still requires each control to be read and changed on the thread that created
    ''' it, so code on any other thread must go through Invoke or BeginInvoke on the control or the
    ''' form.
    ''' </summary>
    Friend WithEvents txbMass As System.Windows.Forms.TextBox
    Friend WithEvents txbmz3 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkbxNtermEthyl As System.Windows.Forms.CheckBox
    Friend WithEvents rdbC12diethyl As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Both buttons of a pair can be unchecked at once, for example before the user picks either.
    ''' Code reading rdbC12diethyl and rdbC13diethyl cannot assume exactly one is set.
    ''' </summary>
    Friend WithEvents rdbC13diethyl As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' ToolStripMenuItem is a component, not a Control, so none of these items is in the form's
    ''' Controls. A submenu's entries live in the parent's DropDownItems, and choosing an entry
    ''' raises Click on that entry, not on its parent.
    ''' </summary>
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
    ''' <summary>
    ''' Each glycan count box holds text, not a number. CInt rounds a fractional entry to the
    ''' nearest whole number, with halves going to the even neighbour, so "2.5" becomes 2 and "3.5"
    ''' becomes 4. Integer.Parse rejects "2.5" with a FormatException. Neither rejects a negative
    ''' count such as "-1".
    ''' </summary>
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
    ''' <summary>
    ''' Each of grBox_NST_A, grBox_NST_B and grBox_NST_C can be the parent of its own three radio
    ''' buttons. When they are, a choice made in one box leaves the buttons in the other two
    ''' untouched.
    ''' </summary>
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
    Friend WithEvents InstructionsForUseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AuthorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Version10ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents UseOfThisProgramMayBeCitedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chkBox_Sulfer As System.Windows.Forms.CheckBox
    Friend WithEvents txb_S_number As System.Windows.Forms.TextBox
    Friend WithEvents GlycanToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents rdb_PELSALIO_element As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Setting Checked to True from code on rdb_PELSALIO_element or rdb_biological_element unchecks
    ''' its siblings in the same container just as a click does. It also raises CheckedChanged on
    ''' both buttons whose state changed.
    ''' </summary>
    Friend WithEvents rdb_biological_element As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' A NotifyIcon shows in the notification area only while Visible is True and an Icon is set.
    ''' If the process ends while it is still Visible and undisposed, its image can stay in the area
    ''' until the pointer passes over it.
    ''' </summary>
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    ''' <summary>
    ''' Assigning a new Image to a PictureBox does not dispose the one it held. An Image created by
    ''' Image.FromFile keeps its file locked until that Image is disposed.
    ''' </summary>
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnFormula As System.Windows.Forms.Button
    Friend WithEvents txbAlert As System.Windows.Forms.TextBox
    Friend WithEvents SeMethionineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VValineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeMethionineToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeMethionineToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuResidueFormula As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CHONToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The letters and digits in these menu item names are part of the identifiers only. The text a
    ''' menu item shows comes from its Text property, so renaming a field changes nothing on screen.
    ''' </summary>
    Friend WithEvents R6121400ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents N462200ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents D453100ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents C351110ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents E573100ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Q582200ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents G231100ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents H671300ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents I6111100ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents L6111100ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents K6121200ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M591110ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents F991100ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents P571100ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents S352100ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T472100ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents W11101200ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Y992100ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents V591100ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents U351101ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents X351101ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Despite its name, ToolStripTextBox2 is declared as a ToolStripMenuItem. It has Click and
    ''' DropDownItems like the other menu entries and offers no text editing.
    ''' </summary>
    Friend WithEvents ToolStripTextBox2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents O1219320000ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents J361500001ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chkbxCtermAmidation As System.Windows.Forms.CheckBox
    Friend WithEvents btnStdU As System.Windows.Forms.Button
    Friend WithEvents txbUout As System.Windows.Forms.TextBox
    Friend WithEvents running_label As System.Windows.Forms.Label
    ''' <summary>
    ''' Value must stay between Minimum and Maximum, 0 and 100 unless changed, or setting it throws
    ''' ArgumentOutOfRangeException. A percentage taken as done * 100 / total stays in range only
    ''' while done does not exceed total; for example, 37 of 50 steps gives 74.
    ''' </summary>
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    ''' <summary>
    ''' RunWorkerAsync raises DoWork on a thread-pool thread, so a DoWork handler must not touch
    ''' these controls directly. When RunWorkerAsync is called from the UI thread, ProgressChanged
    ''' and RunWorkerCompleted are raised back on it. Calling RunWorkerAsync while IsBusy is True
    ''' throws InvalidOperationException, and ReportProgress throws unless WorkerReportsProgress is
    ''' True. An exception thrown in DoWork is handed to RunWorkerCompleted in e.Error rather than
    ''' propagating.
    ''' </summary>
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents chbMoxidized As System.Windows.Forms.CheckBox
    Friend WithEvents chb_Deamidation As System.Windows.Forms.CheckBox
    Friend WithEvents chb_G0F As System.Windows.Forms.CheckBox
    Friend WithEvents chb_G1F_number As System.Windows.Forms.CheckBox
    Friend WithEvents chb_O_glycan As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The counts in these boxes are text, like the glycan counts. Integer.Parse accepts leading
    ''' and trailing spaces, so " 2 " gives 2, but it rejects "2.0", which CInt accepts as 2.
    ''' </summary>
    Friend WithEvents txb_M_ox_number As System.Windows.Forms.TextBox
    Friend WithEvents txb_deamid_N_number As System.Windows.Forms.TextBox
    Friend WithEvents txb_G0F_number As System.Windows.Forms.TextBox
    Friend WithEvents txb_G1F_number As System.Windows.Forms.TextBox
    Friend WithEvents txb_O_link_number As System.Windows.Forms.TextBox
    Friend WithEvents lblmz6 As System.Windows.Forms.Label
    Friend WithEvents lblmz5 As System.Windows.Forms.Label
    Friend WithEvents lblmz4 As System.Windows.Forms.Label
    Friend WithEvents txbmz6 As System.Windows.Forms.TextBox
    Friend WithEvents txbmz5 As System.Windows.Forms.TextBox
    Friend WithEvents txbmz4 As System.Windows.Forms.TextBox
    Friend WithEvents SingleOxidizedMethionineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DoubleoxidizedMethionineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TripleoxidizedMethionineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SingleoxidizedTryptophanToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeamidatedAsparagineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EamidatedGlutamineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txb_deamid_Q_number As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A CheckBox and a TextBox are independent: unchecking chb_Q_Deamidation leaves the Text of
    ''' txb_deamid_Q_number as it was. Any pairing of the two rests entirely on code that reads
    ''' both.
    ''' </summary>
    Friend WithEvents chb_Q_Deamidation As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txb_Mannose_A As System.Windows.Forms.TextBox
    Friend WithEvents txb_Galactose_A As System.Windows.Forms.TextBox
    Friend WithEvents txb_Fucose_A As System.Windows.Forms.TextBox
    Friend WithEvents txb_Sialic_A As System.Windows.Forms.TextBox
    Friend WithEvents txb_Nacetyl_A As System.Windows.Forms.TextBox
    ''' <summary>
    ''' CheckState can be Indeterminate only when ThreeState is True. With the default of False,
    ''' Checked alone fully describes each of these glycan boxes.
    ''' </summary>
    Friend WithEvents chkBox_Glycan_B As System.Windows.Forms.CheckBox
    Friend WithEvents txb_Mannose_B As System.Windows.Forms.TextBox
    Friend WithEvents txb_Galactose_B As System.Windows.Forms.TextBox
    Friend WithEvents txb_Fucose_B As System.Windows.Forms.TextBox
    Friend WithEvents txb_Sialic_B As System.Windows.Forms.TextBox
    Friend WithEvents txb_Nacetyl_B As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents grBox_NST_A As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_T_A As System.Windows.Forms.RadioButton
    Friend WithEvents rdb_S_A As System.Windows.Forms.RadioButton
    Friend WithEvents rdb_N_A As System.Windows.Forms.RadioButton
    Friend WithEvents grBox_NST_B As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents rdb_T_B As System.Windows.Forms.RadioButton
    Friend WithEvents rdb_S_B As System.Windows.Forms.RadioButton
    Friend WithEvents rdb_N_B As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' The order in which fields are declared has no effect on the form. Position comes from
    ''' Location and Dock, tab order from TabIndex, and z-order from the order controls are added to
    ''' their parent's Controls.
    ''' </summary>
    Friend WithEvents txb_GalN_A As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Mass of a proton in unified atomic mass units (daltons), not of a hydrogen atom, which is
    ''' about 1.007825 because it includes an electron. Adding z protons to a neutral mass M and
    ''' dividing by z gives the m/z of the [M+zH]z+ ion. For example, M = 1000 and z = 2 give (1000
    ''' + 2.014552904642) / 2 = 501.007276452321. Using the hydrogen-atom mass instead would raise
    ''' every m/z by about 0.00055, whatever the charge. A Const with no access modifier is Private,
    ''' so every part of this partial class can see it but nothing outside it can.
    ''' </summary>
    Const conProtonMass As Double = 1.007276452321 'Kaiser Jul 2005, CODATA

End Class
