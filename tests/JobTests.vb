''' <summary>
''' One test a job of the program, each through the main form. Expected values are worked out from
''' standard monoisotopic and PELSALIO average element masses, not taken from the program.
''' </summary>
Public Class JobTests

    ''' <summary>
    ''' The load handler's defaults: average mass checked, constructs A, B and C filled with their
    ''' sugar counts and linkages, the four count boxes at "0", the running label hidden and the
    ''' uncertainty button off.
    ''' </summary>
    <Fact>
    Public Sub StartOpensTheWindowInItsStartState()
        Using w As New Window()
            With w.Form
                Assert.True(.RdbAverageMass.Checked)
                Assert.Equal({"3", "1", "4", "0", "0", "0", "0", "0"}, {.txb_Mannose_A.Text, .txb_Fucose_A.Text, .txb_Nacetyl_A.Text, .txb_Galactose_A.Text, .txb_Neu5Gc_a.Text, .txb_GalN_A.Text, .txb_Glucose_A.Text, .txb_Sialic_A.Text})
                Assert.Equal({"3", "1", "4", "1", "0", "0", "0", "0"}, {.txb_Mannose_B.Text, .txb_Fucose_B.Text, .txb_Nacetyl_B.Text, .txb_Galactose_B.Text, .txb_Neu5Gc_b.Text, .txb_GalN_B.Text, .txb_Glucose_B.Text, .txb_Sialic_B.Text})
                Assert.Equal({"0", "0", "0", "1", "0", "1", "0", "0"}, {.txb_Mannose_C.Text, .txb_Fucose_C.Text, .txb_Nacetyl_C.Text, .txb_Galactose_C.Text, .txb_Neu5Gc_C.Text, .txb_GalN_C.Text, .txb_Glucose_C.Text, .txb_Sialic_C.Text})
                Assert.True(.rdb_N_A.Checked And .rdb_N_B.Checked And .rdb_S_C.Checked)
                Assert.Equal({"0", "0", "0", "0"}, {.txb_deamid_N_number.Text, .txb_G0F_number.Text, .txb_G1F_number.Text, .txb_G2F_number.Text})
                Assert.False(.running_label.Visible)
                Assert.False(.btnStdU.Enabled)
                ' The status label holds CStr(Now) from load, so it must parse back to a time
                ' within the last minute.
                Assert.InRange(Date.Parse(.ToolStripStatusLabel2.Text), Now.AddMinutes(-1), Now)
            End With
        End Using
    End Sub

    <Fact>
    Public Sub FindMassGivesTheMassAndMzOfOneToSixCharges()
        ' The empty lambda leaves every option at its start value, so only the monoisotopic choice
        ' differs from a fresh window.
        Using w = Window.Monoisotopic("PEPTIDE", Sub(f) Return)
            With w.Form
                ' Monoisotopic mass gives five decimals; for z = 2, (799.35996 + 2 × 1.00728) / 2
                ' = 400.68726, and z = 1 adds one proton to give 800.36724.
                Assert.Equal({"799.35996", "800.36724", "400.68726", "267.46060", "200.84727", "160.87927", "134.23394"}, {.txbMass.Text, .txbmz1.Text, .txbmz2.Text, .txbmz3.Text, .txbmz4.Text, .txbmz5.Text, .txbmz6.Text})
            End With
            ' No dialog may have opened on a valid sequence.
            Assert.Empty(w.Titles)
        End Using
    End Sub

    <Fact>
    Public Sub FindMassListsTheProductIonsForMonoisotopicMass()
        Using w = Window.Monoisotopic("PEPTIDE", Sub(f) Return)
            ' Blank lines are dropped before counting so only filled rows of the ion table count.
            Dim rows = w.Form.txbIons.Lines.Where(Function(r) r <> "").ToArray()
            Assert.Equal(8, rows.Length)
            ' Row 4: b(1+) to b(3+) and c(1+) of PEPT, then y(1+) to y(3+), z-CID and z-ETD of TIDE.
            Dim cells = rows(4).Split(ControlChars.Tab).Select(Function(cell) cell.Trim()).ToArray()
            ' Column 0 and column 6 both hold the fragment length, column 5 the b-side residues
            ' and column 12 the y-side residues.
            Assert.Equal({"4", "PEPT", "4", "TIDE"}, {cells(0), cells(5), cells(6), cells(12)})
            ' b(1+) is PEPT's residue sum 424.1958 plus one proton, b(2+) is (424.1958 + 2 ×
            ' 1.00728) / 2, and c(1+) adds NH3, 17.02655, to b(1+).
            Dim expected = {425.20308, 213.10518, 142.40588, 442.22962, 477.21912, 239.1132, 159.74456, 460.19312, 461.2004}
            Dim columns = {1, 2, 3, 4, 7, 8, 9, 10, 11}
            For i = 0 To 8
                ' The third argument compares to five decimal places, matching the form's
                ' monoisotopic rounding.
                Assert.Equal(expected(i), Double.Parse(cells(columns(i))), 5)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ResidueOptionsChangeTheMass()
        ' PEPTIDE has seven nitrogens; each gains 0.99704 under 15N, so 799.35996 + 6.97925 =
        ' 806.33921.
        Assert.Equal(806.33921, Window.MonoisotopicMass("PEPTIDE", Sub(f) f.ckbN15.Checked = True), 5)
        ' PEPTIDEK weighs 927.45492; labelled K adds 8.0142, giving 935.46912.
        Assert.Equal(935.46913, Window.MonoisotopicMass("PEPTIDEK", Sub(f) f.chbRandK.Checked = True), 5)
        Assert.Equal(959.39061, Window.MonoisotopicMass("CPEPTIDE", Sub(f) f.ckbAlkCysteine.Checked = True), 5)
        ' Q at the start loses NH3: 799.35996 + 128.05858 − 17.02655 = 910.39199.
        Assert.Equal(910.39199, Window.MonoisotopicMass("QPEPTIDE", Sub(f) f.chkPyroGlutamate.Checked = True), 5)
        Assert.Equal(841.37053, Window.MonoisotopicMass("PEPTIDE", Sub(f) f.Chb_Acetylation.Checked = True), 5)
        ' Amidation swaps the C-terminal OH for NH2, 0.98402 lighter than 799.35996.
        Assert.Equal(798.37595, Window.MonoisotopicMass("PEPTIDE", Sub(f) f.chkbxCtermAmidation.Checked = True), 5)
        Assert.Equal(855.42256, Window.MonoisotopicMass("PEPTIDE", Sub(f) f.chkbxNtermEthyl.Checked = True), 5)
        ' The 13C diethyl choice adds four 13C shifts, 4 × 1.00335, to the 855.42256 of plain
        ' ethyl.
        Assert.Equal(859.43598, Window.MonoisotopicMass("PEPTIDE", Sub(f)
                                                                      f.chkbxNtermEthyl.Checked = True
                                                                      f.rdbC13diethyl.Checked = True
                                                                  End Sub), 5)
        ' B is serine plus the typed mass of HPO3.
        Assert.Equal(966.35832, Window.MonoisotopicMass("PEPTIDEB", Sub(f)
                                                                       f.chbUserDefinedMass.Checked = True
                                                                       f.txbUserResidue.Text = "S"
                                                                       f.txbAddMass.Text = "79.96633"
                                                                   End Sub), 5)
    End Sub

    <Fact>
    Public Sub CountedModificationsChangeTheMass()
        ' CPEPTIDEC alone weighs 1005.37834, and the expected value is 2.01566, one H2, lighter.
        Assert.Equal(1003.36268, Window.MonoisotopicMass("CPEPTIDEC", Sub(f) Window.Count(f.chkBox_Sulfer, f.txb_S_number, "2")), 5)
        Assert.Equal(946.39536, Window.MonoisotopicMass("MPEPTIDE", Sub(f) Window.Count(f.chbMoxidized, f.txb_M_ox_number, "1")), 5)
        Assert.Equal(928.40256, Window.MonoisotopicMass("PEPQTIDE", Sub(f) Window.Count(f.chb_Q_Deamidation, f.txb_deamid_Q_number, "1")), 5)
        ' NNK weighs 374.19138, and one deamidation adds 0.98402.
        Assert.Equal(375.1754, Window.MonoisotopicMass("NNK", Sub(f) Window.Count(f.chb_Deamidation, f.txb_deamid_N_number, "1")), 5)
        ' PEPTIDEN weighs 913.40289; one G0F adds 1444.53387, and the G1F and G2F lines add one
        ' more hexose, 162.05282, each.
        Assert.Equal(2357.93676, Window.MonoisotopicMass("PEPTIDEN", Sub(f) Window.Count(f.chb_G0F, f.txb_G0F_number, "1")), 5)
        Assert.Equal(2519.98958, Window.MonoisotopicMass("PEPTIDEN", Sub(f) Window.Count(f.chb_G1F_number, f.txb_G1F_number, "1")), 5)
        Assert.Equal(2682.04241, Window.MonoisotopicMass("PEPTIDEN", Sub(f) Window.Count(f.chb_G2F_number, f.txb_G2F_number, "1")), 5)
        Assert.Equal(1164.49216, Window.MonoisotopicMass("PEPTIDE", Sub(f) Window.Count(f.chb_O_glycan, f.txb_O_link_number, "1")), 5)
        Assert.Equal(1123.46561, Window.MonoisotopicMass("PEPTIDE", Sub(f) Window.Count(f.chb_Hexose, f.txb_Hexose_number, "2")), 5)
        ' A HexNAc count of one gives 203.07937 less than PEPTIDE alone, not more.
        Assert.Equal(596.28059, Window.MonoisotopicMass("PEPTIDE", Sub(f) Window.Count(f.chb_HexNAc_number, f.txb_HexNAc_number, "1")), 5)
    End Sub

    ''' <summary>
    ''' The three glycan boxes must be checked or a code in the sequence is refused as a missing
    ''' residue code.
    ''' </summary>
    <Fact>
    Public Sub GlycanCodesAddTheirStructures()
        ' ? is Hex3 HexNAc4 Fuc on N, ~ the same with one more Hex on N, : is HexNAc Hex on S.
        Dim mass = Window.MonoisotopicMass("PEP?T~I:DE", Sub(f)
                                                             f.chkBox_Glycan_A.Checked = True
                                                             f.chkBox_Glycan_B.Checked = True
                                                             f.chkBox_Glycan_C.Checked = True
                                                         End Sub)
        ' 799.35996 for PEPTIDE, plus two Asn and one Ser, 315.11789, plus the two N-glycans and
        ' HexHexNAc, 3416.2528, gives 4530.7306.
        Assert.Equal(4530.7306, mass, 5)
    End Sub

    <Fact>
    Public Sub ChainsJoinedByAmpersandGiveTheirAggregateMass()
        ' Each chain keeps its own water, so the result is twice PEPTIDE's 799.35996.
        Assert.Equal(1598.71993, Window.MonoisotopicMass("PEPTIDE&PEPTIDE", Sub(f) Return), 5)
    End Sub

    <Fact>
    Public Sub FormulaListsEachChainAfterTheAverageValueWarning()
        Using w As New Window()
            w.Form.txbSequence.Text = "PEPTIDE" & vbCrLf & "GG"
            w.Form.btnFormula.PerformClick()
            ' Formula runs without choosing monoisotopic mass, and its only dialog is the average
            ' value alert.
            Assert.Equal({"Average Value Alert"}, w.Titles)
            Dim lines = w.Form.txbIons.Lines.Where(Function(r) r <> "").Select(Function(r) r.Split(ControlChars.Tab).Select(Function(cell) cell.Trim()).ToArray()).ToArray()
            Assert.Equal(2, lines.Length)
            Assert.Equal({"C34H53N7O15", "PEPTIDE"}, {lines(0)(0), lines(0)(2)})
            ' Each chain's average mass is the same value Find Mass shows for PEPTIDE in the
            ' default element set.
            Assert.Equal(799.82206, Double.Parse(lines(0)(1)), 5)
            Assert.Equal({"C4H8N2O3", "GG"}, {lines(1)(0), lines(1)(2)})
            Assert.Equal(132.11811, Double.Parse(lines(1)(1)), 5)
            Assert.True(w.Form.txbAlert.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub UncertaintyRunsTheMonteCarloInTheBackground()
        Using w As New Window()
            ' The default element set is not the organic one, so Find Mass turns the uncertainty
            ' button on.
            w.FindMass("G")
            Assert.True(w.Form.btnStdU.Enabled)
            w.Form.btnStdU.PerformClick()
            Assert.True(w.Form.running_label.Visible)
            ' The mass type cannot be switched while the run is going.
            Assert.False(w.Form.RdbMonoisotopicMass.Enabled)
            ' The loop pumps window messages so the background run can post its result, and gives
            ' up after five minutes.
            Dim limit = Now.AddMinutes(5)
            Do While w.Form.txbUout.Text = "" And Now < limit
                Application.DoEvents()
                Threading.Thread.Sleep(20)
            Loop
            ' Each element's mass is drawn uniformly from its interval, one draw for all its atoms:
            ' U = 2 sqrt(sum (n w)^2 / 12) over glycine's C2 H5 N O2 gives 0.00263.
            Assert.InRange(Double.Parse(w.Form.txbUout.Text), 0.0025, 0.00276)
            ' The mass type choice comes back once the run ends.
            Assert.True(w.Form.RdbMonoisotopicMass.Enabled)
            Assert.Equal("Run Completed ", w.Form.running_label.Text)
            Assert.Empty(w.Titles)
        End Using
    End Sub

    <Fact>
    Public Sub HelpAndReferenceMenusShowTheirMessagesAndLists()
        Using w As New Window()
            w.Form.InstructionsForUseToolStripMenuItem.PerformClick()
            w.Form.AuthorToolStripMenuItem.PerformClick()
            ' The author item's dialog has an empty title.
            Assert.Equal({"Instructions for PELSALIO Mass Calculator", ""}, w.Titles)
            Assert.Contains("B  User defined Residue Mass", w.Form.ToolStripMenuResidueCode.DropDownItems.Cast(Of ToolStripItem)().Select(Function(i) i.Text))
            ' Each formula entry is the code, two spaces, then its comma-separated counts.
            Assert.Contains("A  3,5,1,1,0,0,0,0,0", w.Form.ToolStripMenuResidueFormula.DropDownItems.Cast(Of ToolStripItem)().Select(Function(i) i.Text))
        End Using
    End Sub

End Class
