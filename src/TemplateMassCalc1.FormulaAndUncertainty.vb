' Works out peptide elemental formulas and estimates mass uncertainty, and keeps the form's option
' controls in step with those results. The formula button splits the checked sequence at each "&"
' into chains. It calls GetMass once per chain and appends one formula line per chain to txbIons.
' The uncertainty button locks the mass-type radio buttons and hands the sequence text to
' BackgroundWorker1. DoWork totals element counts through GetFormula and samples 100000 random
' molecular masses. It returns twice their standard deviation, and RunWorkerCompleted unlocks the
' radio buttons and shows the value. The checkbox handlers clear the output and enable or reset
' their count boxes.
Option Explicit On

Partial Public Class TemplateMassCalc1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Example: "AC&amp;DE" gives ResidueArray = A, C, &amp;, D, E and Ampersand_Counter = 1, so
    ''' SeqArray(0) = "AC" and SeqArray(1) = "DE", and two lines are written.
    ''' </summary>
    Private Sub btnFormula_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFormula.Click
        Dim ResidueIndex As Integer = 0
        Dim ResidueArray() As String
        Dim SeqArray() As String
        Dim Ampersand_Counter As Integer = 0
        'Index of the chain being filled
        Dim ChainIndex As Integer = 0

        ' Clear the output text box
        ClearOutputText()

        ' Now is a Date that is converted implicitly to text, so the status bar shows the moment
        ' the button was pressed.
        ToolStripStatusLabel2.Text = Now

        ' This must run before any line is appended, because it clears txbIons; otherwise lines
        ' from the previous press would stay above the new ones.
        Call InitialFormulaConditionsFormula()


        Dim SanitizedSequence As SeqCarrier
        Dim i As Integer
        Dim ResidueIndex2 As Integer

        'average mass alert
        If (RdbAverageMass.Checked) Then
            ' The message box is modal, so the formula work waits until the user dismisses it and
            ' then always continues.
            System.Windows.Forms.MessageBox.Show("Average values will be displayed, press enter to continue", "Average Value Alert")
        End If

        'error check current entered sequence
        SanitizedSequence = SanitizeSequence(Me.txbSequence.Text, False, True)
        ' On failed validation nothing is written, and the controls disabled by
        ' InitialFormulaConditionsFormula stay disabled.
        If Not InputFieldErrorCheck(SanitizedSequence) Then
            Exit Sub
        End If

        ' The array is one slot longer than the trimmed text, and the last slot is never filled;
        ' Trim is applied the same way in both loops, so indexes match.
        ReDim ResidueArray(Len(Trim(SanitizedSequence.txtSStext))) 'make array to hold Residues.
        'Take out all residues
        For ResidueIndex = 0 To Len(Trim(SanitizedSequence.txtSStext)) - 1
            ' Left keeps the first ResidueIndex+1 characters and Right takes the last of them,
            ' which picks the character at zero-based ResidueIndex; for "AC&DE" at index 2, Left
            ' gives "AC&" and Right gives "&".
            ResidueArray(ResidueIndex) = Strings.Right(Strings.Left(Trim(SanitizedSequence.txtSStext), ResidueIndex + 1), 1)
            ' The chain count is Ampersand_Counter + 1, so both the SeqArray size and the output
            ' loop depend on this count.
            If ResidueArray(ResidueIndex) = "&" Then 'Looks for the chain separator
                Ampersand_Counter = Ampersand_Counter + 1
            End If
        Next ResidueIndex

        ' Segments run from index 0 to Ampersand_Counter. The extra slot at Ampersand_Counter+1 is
        ' never written by the split loop.
        ReDim SeqArray(Ampersand_Counter + 1) 'array that will contain the chains
        ' Non-separator characters are added to the current chain, and each "&" moves to the next
        ' slot. With "&&" or a leading "&", a slot is left at its default value, yet it still gets
        ' a GetMass call and an output line.
        For ResidueIndex2 = 0 To Len(Trim(SanitizedSequence.txtSStext)) - 1
            If ResidueArray(ResidueIndex2) <> "&" Then
                SeqArray(ChainIndex) = SeqArray(ChainIndex) & ResidueArray(ResidueIndex2)
            Else
                ChainIndex = ChainIndex + 1
            End If
        Next ResidueIndex2


        'Amino acid Formula Counter.
        For i = 0 To Ampersand_Counter
            'resolve actual formula for every residue in sequence 
            Dim ChainFormula As MassFormula
            ' Only the element counts and Mass of the returned formula are used below.
            ChainFormula = GetMass(SeqArray(i))


            'Adds the Se-78 and Se-80 counts into the selenium total
            ChainFormula.intSelenium = ChainFormula.intSelenium + (ChainFormula.intSelenium78 + ChainFormula.intSelenium80)


            'append the formula line for the elements present
            If ChainFormula.intSulfur > 0 And ChainFormula.intSelenium > 0 And ChainFormula.intPhosphorus > 0 Then
                ' The branches are tested in this order, so the combination with the most elements
                ' wins. An element with a zero count is left out, and the order is always C H N O
                ' P S Se. Example: S=1, Se=0 and P=2 fail the first two tests and reach the third,
                ' which writes "...P2S1". Each line holds the formula, a tab, the mass to 5
                ' decimals, a tab, the chain and a newline.
                With Me.txbIons
                    .Text = Me.txbIons.Text + "C" + CStr(ChainFormula.intCarbon) + "H" + CStr(ChainFormula.intHydrogen) + "N" + CStr(ChainFormula.intNitrogen) + "O" + CStr(ChainFormula.intOxygen) + "P" + CStr(ChainFormula.intPhosphorus) + "S" + CStr(ChainFormula.intSulfur) + "Se" + CStr(ChainFormula.intSelenium) + ControlChars.Tab + FormatNumber(ChainFormula.Mass, 5) + ControlChars.Tab + SeqArray(i) + ControlChars.NewLine
                End With
            ElseIf ChainFormula.intSulfur > 0 And ChainFormula.intSelenium > 0 Then
                With Me.txbIons
                    .Text = Me.txbIons.Text + "C" + CStr(ChainFormula.intCarbon) + "H" + CStr(ChainFormula.intHydrogen) + "N" + CStr(ChainFormula.intNitrogen) + "O" + CStr(ChainFormula.intOxygen) + "S" + CStr(ChainFormula.intSulfur) + "Se" + CStr(ChainFormula.intSelenium) + ControlChars.Tab + FormatNumber(ChainFormula.Mass, 5) + ControlChars.Tab + SeqArray(i) + ControlChars.NewLine
                End With
            ElseIf ChainFormula.intSulfur > 0 And ChainFormula.intPhosphorus > 0 Then
                With Me.txbIons
                    .Text = Me.txbIons.Text + "C" + CStr(ChainFormula.intCarbon) + "H" + CStr(ChainFormula.intHydrogen) + "N" + CStr(ChainFormula.intNitrogen) + "O" + CStr(ChainFormula.intOxygen) + "P" + CStr(ChainFormula.intPhosphorus) + "S" + CStr(ChainFormula.intSulfur) + ControlChars.Tab + FormatNumber(ChainFormula.Mass, 5) + ControlChars.Tab + SeqArray(i) + ControlChars.NewLine
                End With
            ElseIf ChainFormula.intSulfur > 0 Then
                With Me.txbIons
                    ' The trailing spaces pad shorter formulas so the tab-separated mass column
                    ' lines up better.
                    .Text = Me.txbIons.Text + "C" + CStr(ChainFormula.intCarbon) + "H" + CStr(ChainFormula.intHydrogen) + "N" + CStr(ChainFormula.intNitrogen) + "O" + CStr(ChainFormula.intOxygen) + "S" + CStr(ChainFormula.intSulfur) + "      " + ControlChars.Tab + FormatNumber(ChainFormula.Mass, 5) + ControlChars.Tab + SeqArray(i) + ControlChars.NewLine
                End With
            ElseIf ChainFormula.intSelenium > 0 And ChainFormula.intPhosphorus > 0 Then
                With Me.txbIons
                    .Text = Me.txbIons.Text + "C" + CStr(ChainFormula.intCarbon) + "H" + CStr(ChainFormula.intHydrogen) + "N" + CStr(ChainFormula.intNitrogen) + "O" + CStr(ChainFormula.intOxygen) + "P" + CStr(ChainFormula.intPhosphorus) + "Se" + CStr(ChainFormula.intSelenium) + ControlChars.Tab + FormatNumber(ChainFormula.Mass, 5) + ControlChars.Tab + SeqArray(i) + ControlChars.NewLine
                End With
            ElseIf ChainFormula.intSelenium > 0 Then
                With Me.txbIons
                    .Text = Me.txbIons.Text + "C" + CStr(ChainFormula.intCarbon) + "H" + CStr(ChainFormula.intHydrogen) + "N" + CStr(ChainFormula.intNitrogen) + "O" + CStr(ChainFormula.intOxygen) + "Se" + CStr(ChainFormula.intSelenium) + "      " + ControlChars.Tab + FormatNumber(ChainFormula.Mass, 5) + ControlChars.Tab + SeqArray(i) + ControlChars.NewLine
                End With
            ElseIf ChainFormula.intPhosphorus > 0 Then
                With Me.txbIons
                    ' This branch also pads after the chain text, unlike the others.
                    .Text = Me.txbIons.Text + "C" + CStr(ChainFormula.intCarbon) + "H" + CStr(ChainFormula.intHydrogen) + "N" + CStr(ChainFormula.intNitrogen) + "O" + CStr(ChainFormula.intOxygen) + "P" + CStr(ChainFormula.intPhosphorus) + "     " + ControlChars.Tab + FormatNumber(ChainFormula.Mass, 5) + ControlChars.Tab + SeqArray(i) + "     " + ControlChars.NewLine
                End With
            Else
                With Me.txbIons
                    ' This line is reached when the sulfur, selenium and phosphorus counts are
                    ' each zero or less, so only C, H, N and O are printed.
                    .Text = Me.txbIons.Text + "C" + CStr(ChainFormula.intCarbon) + "H" + CStr(ChainFormula.intHydrogen) + "N" + CStr(ChainFormula.intNitrogen) + "O" + CStr(ChainFormula.intOxygen) + "       " + ControlChars.Tab + FormatNumber(ChainFormula.Mass, 5) + ControlChars.Tab + SeqArray(i) + ControlChars.NewLine
                End With
            End If

        Next
    End Sub
    ''' <summary>
    ''' Puts the form into formula mode. txbIons is enabled and cleared, the alert box is shown, and
    ''' most modification controls are disabled. Only chbUserDefinedMass, chkBox_Sulfer and
    ''' chkbxNtermEthyl are also unchecked; the other disabled checkboxes keep their checked state.
    ''' </summary>
    Private Sub InitialFormulaConditionsFormula()
        Me.txbIons.Enabled = True
        Me.chkPyroGlutamate.Enabled = False
        Me.txbUserResidue.Enabled = False
        Me.txb_S_number.Enabled = False
        Me.txbAddMass.Enabled = False
        Me.chbUserDefinedMass.Enabled = False
        Me.chkBox_Sulfer.Enabled = False
        Me.chkbxNtermEthyl.Enabled = False
        Me.chbUserDefinedMass.Checked = False
        Me.chkBox_Sulfer.Checked = False
        Me.chkbxNtermEthyl.Checked = False
        Me.rdbC12diethyl.Enabled = False
        Me.rdbC13diethyl.Enabled = False
        Me.chkbxCtermAmidation.Enabled = False
        Me.Chb_Acetylation.Enabled = False
        Me.chbMoxidized.Enabled = False
        Me.chb_Deamidation.Enabled = False
        Me.chb_G0F.Enabled = False
        Me.chb_O_glycan.Enabled = False
        Me.chb_Hexose.Enabled = False
        Me.chb_HexNAc_number.Enabled = False
        Me.chb_G1F_number.Enabled = False
        Me.chb_G2F_number.Enabled = False
        Me.chb_Q_Deamidation.Enabled = False
        Me.txb_deamid_N_number.Enabled = False
        Me.txb_G0F_number.Enabled = False
        Me.txb_M_ox_number.Enabled = False
        Me.txb_deamid_Q_number.Enabled = False
        Me.txb_G1F_number.Enabled = False
        Me.txb_G2F_number.Enabled = False
        Me.txb_O_link_number.Enabled = False
        Me.txb_HexNAc_number.Enabled = False
        Me.txbAlert.Visible = True
        Me.txbIons.Clear()
    End Sub
    ''' <summary>
    ''' Re-enables the glycan, terminal-group and modification checkboxes, the site radio buttons
    ''' and the labels, and hides txbAlert. The per-modification count text boxes are not enabled
    ''' here; the CheckedChanged handlers below switch them.
    ''' </summary>
    Private Sub InitialConditionsMass()
        Me.chkBox_Glycan_A.Enabled = True
        Me.chkBox_Glycan_B.Enabled = True
        Me.chkPyroGlutamate.Enabled = True
        Me.txbAlert.Visible = False
        Me.rdb_N_A.Enabled = True
        Me.rdb_S_A.Enabled = True
        Me.rdb_T_A.Enabled = True
        Me.rdb_N_B.Enabled = True
        Me.rdb_S_B.Enabled = True
        Me.rdb_T_B.Enabled = True
        Me.chbUserDefinedMass.Enabled = True
        Me.chkBox_Sulfer.Enabled = True
        Me.chkbxNtermEthyl.Enabled = True
        Me.Label1.Enabled = True
        Me.Label8.Enabled = True
        Me.Label9.Enabled = True
        Me.Label10.Enabled = True
        Me.Label11.Enabled = True
        Me.Label12.Enabled = True
        Me.Label13.Enabled = True
        Me.Label14.Enabled = True
        Me.chkbxCtermAmidation.Enabled = True
        Me.Chb_Acetylation.Enabled = True
        Me.chbMoxidized.Enabled = True
        Me.chb_Deamidation.Enabled = True
        Me.chb_G0F.Enabled = True
        Me.chb_O_glycan.Enabled = True
        Me.chb_Hexose.Enabled = True
        Me.chb_HexNAc_number.Enabled = True
        Me.chb_G1F_number.Enabled = True
        Me.chb_G2F_number.Enabled = True
        Me.chb_Q_Deamidation.Enabled = True
    End Sub

    Private Sub IIsoleucineToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IIsoleucineToolStripMenuItem.Click

    End Sub

    Private Sub PProlineToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PProlineToolStripMenuItem.Click

    End Sub

    Private Sub YTyrosineToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YTyrosineToolStripMenuItem.Click

    End Sub

    Private Sub ToolStripTextBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripTextBox2.Click

    End Sub

    Private Sub TemplateMassCalc1_MdiChildActivate(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    'External Calculation
    'Start uncertainty calculation 
    Private Sub btnStdU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStdU.Click
        'Don't allow uncertainty calculations using Organic source Average mass 
        If (Not rdb_biological_element.Checked) Then
            ' The sequence box and both mass-type buttons stay locked until RunWorkerCompleted.
            ' The mass-type buttons come back in every outcome, but txbSequence is re-enabled only
            ' on success.
            Call Enable_Running()
            Me.txbSequence.Enabled = False
            ' Every trial reads the mass type, so it stays fixed until the run completes.
            RdbAverageMass.Enabled = False
            RdbMonoisotopicMass.Enabled = False
            ' A second press while the worker is busy starts nothing; the controls are simply
            ' disabled again.
            If (BackgroundWorker1.IsBusy <> True) Then
                ' Start the asynchronous operation. The sequence is read here, on the form's thread.
                BackgroundWorker1.RunWorkerAsync(Me.txbSequence.Text)
            End If
        Else
            ' Shown only when rdb_biological_element is checked, and no run is started.
            System.Windows.Forms.MessageBox.Show("Unable to perform Uncertainty calculation using Organic Source Average mass option")
        End If
    End Sub
    Private Sub Enable_Running()
        running_label.Visible = True
    End Sub
    Private Sub txbIons_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txbIons.TextChanged

    End Sub

    ''' <summary>
    ''' Runs on the worker thread. It totals the element counts of the sequence and draws 100000
    ''' random molecular masses, each with random atomic masses. It stores twice the sample standard
    ''' deviation of those masses in e.Result. The mass-type radio buttons are read here during the
    ''' run, and btnStdU_Click keeps them locked until RunWorkerCompleted.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Dim elementCount As NumberOfElements
        Dim residueElements As NumberOfElements
        Dim SanitizedSeq As SeqCarrier
        Dim n As Integer
        Dim iterator As Integer
        Dim CrosslinkNumber As Integer
        Dim PyroNumber As Integer
        Dim strResidue As String = ""
        Dim NumberOfMolecules As Integer = 0
        ' The size 10 here is replaced once NumberOfMolecules is set.
        Dim mass_array1(10) As Double
        Dim H_mono As Double
        Dim C_mono As Double
        Dim O_mono As Double
        Dim N_mono As Double
        Dim S_mono As Double
        Dim Se_avg As Double
        Dim p_avg As Double
        Dim Se_mono As Double
        Dim Se_mono_78 As Double
        Dim H_sd As Double
        Dim C_sd As Double
        Dim O_sd As Double
        Dim N_sd As Double
        Dim s_sd As Double
        Dim Se_avg_sd As Double
        Dim p_sd As Double
        Dim Se_sd As Double
        Dim Se_sd_78 As Double
        Dim H_min As Double
        Dim H_max As Double
        Dim C_min As Double
        Dim C_max As Double
        Dim O_min As Double
        Dim O_max As Double
        Dim N_min As Double
        Dim N_max As Double
        Dim S_min As Double
        Dim S_max As Double
        Dim H_pick As Double
        Dim C_pick As Double
        Dim N_pick As Double
        Dim O_pick As Double
        Dim S_pick As Double
        Dim Se_pick As Double
        Dim P_pick As Double
        Dim Se80_pick As Double
        Dim Se78_pick As Double

        H_mono = 0
        C_mono = 0
        O_mono = 0
        N_mono = 0
        S_mono = 0
        Se_avg = 0
        p_avg = 0
        ' The selenium isotope means and spreads are set before the mode choice, so Se80 and Se78
        ' draws use them in both average and monoisotopic runs.
        Se_mono = 79.9165218
        Se_mono_78 = 77.91730928

        H_sd = 0
        C_sd = 0
        O_sd = 0
        N_sd = 0
        s_sd = 0
        Se_avg_sd = 0
        p_sd = 0
        Se_sd = 0.00000065
        Se_sd_78 = 0.0000001

        'lower and upper limits of the atomic mass ranges
        H_min = 1.00784
        H_max = 1.00811
        C_min = 12.0096
        C_max = 12.0116
        O_min = 15.99903
        O_max = 15.99977
        N_min = 14.00643
        N_max = 14.00728
        S_min = 32.059
        S_max = 32.076

        CrosslinkNumber = 0
        PyroNumber = 0

        H_pick = 0
        C_pick = 0
        N_pick = 0
        O_pick = 0
        S_pick = 0
        Se_pick = 0
        P_pick = 0
        Se80_pick = 0
        Se78_pick = 0

        ' This trial count sets the array size, the divisor in the progress formulas, and the
        ' number of samples behind the standard deviation.
        NumberOfMolecules = 100000
        'redimension the total element arrays
        ReDim mass_array1(NumberOfMolecules - 1)
        ' The third argument is False here but True in btnFormula_Click, so the two buttons may
        ' see differently sanitized text.
        SanitizedSeq = SanitizeSequence(e.Argument, False, False)

        ' Left then Right picks the nth character (1-based), which is upper-cased. Every
        ' character, including "&" and "^", goes through GetFormula, so any counts it returns for
        ' them are added to the totals.
        For n = 1 To Len(LTrim(SanitizedSeq.txtSStext))
            strResidue = UCase(Strings.Right(Strings.Left(LTrim(SanitizedSeq.txtSStext), n), 1))

            residueElements = GetFormula(strResidue)

            'summate all individual elements
            elementCount.intCarbon += residueElements.intCarbon
            elementCount.intHydrogen += residueElements.intHydrogen
            elementCount.intNitrogen += residueElements.intNitrogen
            elementCount.intOxygen += residueElements.intOxygen
            elementCount.intSulfur += residueElements.intSulfur
            elementCount.intSelenium += residueElements.intSelenium
            elementCount.intSelenium78 += residueElements.intSelenium78
            elementCount.intSelenium80 += residueElements.intSelenium80
            elementCount.intPhosphorus += residueElements.intPhosphorus

            ' These two counts drive the terminal hydrogen and oxygen corrections below.
            If strResidue = "&" Then
                CrosslinkNumber = CrosslinkNumber + 1
            End If
            If strResidue = "^" Then
                PyroNumber = PyroNumber + 1
            End If
        Next n

        ' correct the total formula (i.e. clean up with respect to the N-term, C-term and side chain functional groups)

        'normal peptide: N-term is H (one extra hydrogen) C-term is OH (one extra hydrogen, one extra oxygen). Will also be adjusting for extra H in Y2.
        elementCount.intHydrogen += (CrosslinkNumber + 1) * 3 - PyroNumber * 1 '3 H extra (for total peptide only) minus one H for each pyroglutamate
        ' Every "&" adds another 3 H and 1 O on top of the base 3 H and 1 O. For example, one "&"
        ' and no "^" adds 6 H and 2 O, and no "&" with one "^" adds 2 H and 1 O.
        elementCount.intOxygen += (CrosslinkNumber + 1) * 1


        'Select between average and monoisotopic values
        If RdbAverageMass.Checked Then
            ' Only selenium and phosphorus get Gaussian parameters in average mode. C, H, N, O and
            ' S means stay 0 because those elements are drawn uniformly instead.
            Se_avg = 78.971
            p_avg = 30.973761998
            Se_avg_sd = 0.004
            p_sd = 0.0000000025
        End If

        If RdbMonoisotopicMass.Checked Then
            ' C_sd is 0, so every carbon draw is 12 exactly. p_avg serves as the phosphorus mean
            ' in both modes. Se_pick uses the Se-80 value in this mode because Se_avg is not set
            ' here.
            H_mono = 1.00782503223
            C_mono = 12
            O_mono = 15.99491461957
            N_mono = 14.00307400443
            S_mono = 31.9720711744
            Se_mono = 79.9165218           'most abundant isotope in mass
            Se_mono_78 = 77.91730928
            p_avg = 30.97376199842
            H_sd = 0.000000000045
            C_sd = 0
            O_sd = 0.000000000085
            N_sd = 0.0000000001
            s_sd = 0.0000000007
            p_sd = 0.00000000035
        End If

        ' If neither mass-type button is checked, every pick stays 0. Then every mass, the mean
        ' and the standard deviation are 0, and the result is 0.
        For iterator = 0 To NumberOfMolecules - 1
            'Average Mass Calculation
            If RdbAverageMass.Checked Then
                ' Each trial draws one value per element and applies it to all atoms of that
                ' element. An element's contribution therefore scales with its count, so its
                ' spread grows with the count, not with its square root.
                C_pick = UniformPick(C_min, C_max)
                H_pick = UniformPick(H_min, H_max)
                N_pick = UniformPick(N_min, N_max)
                O_pick = UniformPick(O_min, O_max)
                S_pick = UniformPick(S_min, S_max)
                Se_pick = GaussPick(Se_avg, Se_avg_sd)
                P_pick = GaussPick(p_avg, p_sd)
                Se80_pick = GaussPick(Se_mono, Se_sd)
                Se78_pick = GaussPick(Se_mono_78, Se_sd_78)
            End If

            'monoisotopic mass calculation
            If RdbMonoisotopicMass.Checked Then
                C_pick = GaussPick(C_mono, C_sd)
                H_pick = GaussPick(H_mono, H_sd)
                N_pick = GaussPick(N_mono, N_sd)
                O_pick = GaussPick(O_mono, O_sd)
                S_pick = GaussPick(S_mono, s_sd)
                Se_pick = GaussPick(Se_mono, Se_sd)
                P_pick = GaussPick(p_avg, p_sd)
                Se80_pick = GaussPick(Se_mono, Se_sd)
                Se78_pick = GaussPick(Se_mono_78, Se_sd_78)
            End If

            ' The mass is the sum of count × drawn mass over the elements, with one hydrogen fewer
            ' than the corrected total. Example: 10 counted hydrogens contribute 9 × H_pick.
            mass_array1(iterator) = elementCount.intCarbon * C_pick
            mass_array1(iterator) += (elementCount.intHydrogen - 1) * H_pick
            mass_array1(iterator) += elementCount.intNitrogen * N_pick
            mass_array1(iterator) += elementCount.intOxygen * O_pick
            mass_array1(iterator) += elementCount.intSulfur * S_pick
            mass_array1(iterator) += elementCount.intSelenium * Se_pick
            mass_array1(iterator) += elementCount.intPhosphorus * P_pick
            mass_array1(iterator) += elementCount.intSelenium80 * Se80_pick
            mass_array1(iterator) += elementCount.intSelenium78 * Se78_pick
            ' The first loop maps onto 0–80 percent: iterator / (1.25 × 100000) × 100, so iterator
            ' 99999 gives about 80. The Double is converted to the Integer that ReportProgress
            ' takes.
            BackgroundWorker1.ReportProgress((iterator / (1.25 * NumberOfMolecules)) * 100)
        Next

        Dim sum As Double = 0
        Dim MeanMass As Double = 0
        Dim Total_molecule_cnt As Double = 0
        Dim sumOfSquares As Double = 0
        Dim StdDev As Double = 0

        For n = 0 To NumberOfMolecules - 1
            sum += mass_array1(n)
            Total_molecule_cnt += 1
            ' The summing loop covers 80–100 percent: (0.8 + n / 500000) × 100 reaches about 100
            ' at the last n.
            BackgroundWorker1.ReportProgress((0.8 + n / (5 * NumberOfMolecules)) * 100)

        Next n
        'average mass of molecules
        MeanMass = sum / Total_molecule_cnt

        ' This loop must follow the summing loop, because it needs MeanMass.
        For n = 0 To NumberOfMolecules - 1

            sumOfSquares += (mass_array1(n) - MeanMass) * (mass_array1(n) - MeanMass)
            ' Every trial of this last loop reports 100, so the bar stays full.
            BackgroundWorker1.ReportProgress(100)
        Next n
        'standard deviation of the mass
        StdDev = Math.Sqrt(sumOfSquares / (Total_molecule_cnt - 1))

        ' The sample standard deviation divides by count − 1 (99999). Doubling it means an SD of
        ' 0.002 is returned as 0.004.
        e.Result = StdDev * 2

        'Reset all elements
        elementCount.intCarbon = 0
        ' These resets happen after e.Result is set, so they do not change the reported value.
        elementCount.intHydrogen = 0
        elementCount.intNitrogen = 0
        elementCount.intOxygen = 0
        elementCount.intSulfur = 0
        elementCount.intSelenium = 0
        elementCount.intSelenium78 = 0
        elementCount.intSelenium80 = 0
        elementCount.intPhosphorus = 0

        CrosslinkNumber = 0
        PyroNumber = 0

        ' Returns the bar to empty once the work is done and before RunWorkerCompleted runs.
        BackgroundWorker1.ReportProgress(0)

    End Sub
    ''' <summary>
    ''' Randomize reseeds from the system timer on each call. UniformRandomNumber is mapped linearly
    ''' onto the interval, so 0 gives lower_limit, and 0.5 with the carbon limits gives 12.0096 +
    ''' 0.002 × 0.5 = 12.0106. upper_limit is ByRef but only read.
    ''' </summary>
    Private Function UniformPick(ByVal lower_limit As Double, ByRef upper_limit As Double) As Double
        Randomize() 'have to have to randomize the seed
        UniformPick = (upper_limit - lower_limit) * UniformRandomNumber() + lower_limit

    End Function

    ''' <summary>
    ''' Uses the polar Box–Muller method. The loop draws a point in the square [-1, 1]² until it
    ''' falls inside the unit circle. The point is turned into one standard normal value, which is
    ''' then scaled by Sd and shifted by Mean.
    ''' </summary>
    Private Function GaussPick(ByVal Mean As Double, ByVal Sd As Double) As Double

        Dim x As Double
        Dim y As Double
        Dim w As Double
        Dim Result As Double

        ' Starting w at 1 forces at least one pass of the rejection loop.
        w = 1

        Randomize() 'have to have to randomize the seed

        Do While w >= 1

            x = 2 * UniformRandomNumber() - 1

            y = 2 * UniformRandomNumber() - 1

            w = (x ^ 2 + y ^ 2)

        Loop

        ' Only the x variate is used; y serves only in computing w, and its paired normal value is
        ' discarded.
        Result = Math.Sqrt(-2 * Math.Log(w) / w)

        ' With Sd = 0 and a finite Result, the scaled term is 0, and Mean is returned unchanged.
        GaussPick = Result * x * Sd + Mean

    End Function

    ''' <summary>
    ''' Runs on the form's thread, so the progress bar and label can be updated here.
    ''' </summary>
    Private Sub BackgroundWorker1_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        ProgressBar1.Value = e.ProgressPercentage
        running_label.Text = "Running"

    End Sub

    ''' <summary>
    ''' Mass-type buttons are unlocked in all three outcomes. Cancel only updates the label, and an
    ''' error only shows its message, so txbSequence stays disabled in both cases.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted

        RdbAverageMass.Enabled = True
        RdbMonoisotopicMass.Enabled = True
        If (e.Cancelled = True) Then
            ' Handle the case where the user canceled 
            ' the operation.
            ' Note that due to a race condition in 
            ' the DoWork event handler, the Cancelled
            ' flag may not have been set, even though
            ' CancelAsync was called.
            running_label.Text = "Processing Cancelled"
            BackgroundWorker1.CancelAsync()

        ElseIf (Not (e.Error Is Nothing)) Then
            ' Handle the case where an exception was thrown.
            MessageBox.Show(e.Error.Message)
        Else
            ' Finally, handle the case where the operation 
            ' succeeded.

            running_label.Text = "Run Completed "
            ' The doubled standard deviation from DoWork is shown to 15 decimal places.
            txbUout.Text = FormatNumber(e.Result, 15)
            txbSequence.Enabled = True
            ' After a successful run, btnStdU stays disabled and grey, so this button cannot start
            ' another uncertainty run until something enables it again.
            btnStdU.Enabled = False
            btnStdU.BackColor = Color.WhiteSmoke
            btnFindMass.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Any change to the amidation option clears the shown result, then moves focus to btnFindMass.
    ''' </summary>
    Private Sub chkbxCtermAmidation_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkbxCtermAmidation.CheckedChanged
        ClearOutputText()
        btnFindMass.Focus()
    End Sub

    ''' <summary>
    ''' Both branches clear the output and blank the oxidation count box; only the box's Enabled
    ''' state follows the checkbox.
    ''' </summary>
    Private Sub chbMoxidized_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbMoxidized.CheckedChanged

        If (chbMoxidized.Checked = True) Then
            txb_M_ox_number.Enabled = True
            ClearOutputText()
            txb_M_ox_number.Text = ""
        Else
            txb_M_ox_number.Enabled = False
            ClearOutputText()
            txb_M_ox_number.Text = ""
        End If
        btnFindMass.Focus()
    End Sub
    ''' <summary>
    ''' Editing the deamidation count clears the output.
    ''' </summary>
    Private Sub txb_deamid_N_number_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txb_deamid_N_number.TextChanged
        ClearOutputText()
    End Sub

    ''' <summary>
    ''' Unlike oxidation, the deamidation count is reset to "0" in both states. When that changes
    ''' the text, it also raises txb_deamid_N_number_TextChanged, which clears the output again.
    ''' </summary>
    Private Sub chb_Deamidation_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chb_Deamidation.CheckedChanged

        If (chb_Deamidation.Checked = True) Then
            txb_deamid_N_number.Enabled = True
            ClearOutputText()
            txb_deamid_N_number.Text = "0"
        Else
            txb_deamid_N_number.Enabled = False
            ClearOutputText()
            txb_deamid_N_number.Text = "0"
        End If
        btnFindMass.Focus()
    End Sub

    ''' <summary>
    ''' Editing the oxidation count clears the output.
    ''' </summary>
    Private Sub txb_M_ox_number_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txb_M_ox_number.TextChanged
        ClearOutputText()
    End Sub

    ''' <summary>
    ''' Checking the box enables the composition text boxes and the N/S/T group box for glycan C;
    ''' unchecking it disables them. The output is cleared either way.
    ''' </summary>
    Private Sub chkBox_Glycan_C_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBox_Glycan_C.CheckedChanged
        If (chkBox_Glycan_C.Checked) Then
            txb_Mannose_C.Enabled = True
            txb_Galactose_C.Enabled = True
            txb_Fucose_C.Enabled = True
            txb_Sialic_C.Enabled = True
            txb_Nacetyl_C.Enabled = True
            txb_GalN_C.Enabled = True
            txb_Glucose_C.Enabled = True
            txb_Neu5Gc_C.Enabled = True
            grBox_NST_C.Enabled = True

            ClearOutputText()
        Else
            txb_Mannose_C.Enabled = False
            txb_Galactose_C.Enabled = False
            txb_Fucose_C.Enabled = False
            txb_Sialic_C.Enabled = False
            txb_Nacetyl_C.Enabled = False
            txb_GalN_C.Enabled = False
            txb_Glucose_C.Enabled = False
            txb_Neu5Gc_C.Enabled = False
            grBox_NST_C.Enabled = False
            If (rdb_N_A.Checked) Then
                rdb_N_A.Checked = True
            End If
            If (rdb_S_A.Checked) Then
                rdb_S_A.Checked = True
            End If
            If (rdb_T_A.Checked) Then
                rdb_T_A.Checked = True
            End If
            ClearOutputText()
        End If
        ' Focus moves to the group box whether it was just enabled or disabled.
        grBox_NST_C.Focus()
    End Sub
End Class
