''' <summary>
''' The rules, branches and error paths that the jobs rest on, through the main form.
''' </summary>
Public Class RuleTests

    Private Const NotLocalized As String = "Product ions are not displayed when selected modifications are not localized to specific residues in the sequence or when multisubunit sequences are input."

    ''' <summary>Find Mass with monoisotopic mass; returns the dialogs' titles once the results are seen empty.</summary>
    Private Shared Function Refused(sequence As String, setOptions As Action(Of TemplateMassCalc1)) As List(Of String)
        Using w = Window.Monoisotopic(sequence, setOptions)
            Assert.Equal({"", ""}, {w.Form.txbMass.Text, w.Form.txbIons.Text})
            Return w.Titles
        End Using
    End Function

    ''' <summary>Find Mass with monoisotopic mass; returns what the ion box shows.</summary>
    Private Shared Function Ions(sequence As String, setOptions As Action(Of TemplateMassCalc1)) As String
        Using w = Window.Monoisotopic(sequence, setOptions)
            Assert.NotEqual("", w.Form.txbMass.Text)
            Return w.Form.txbIons.Text
        End Using
    End Function

    ''' <summary>The ion in the given column of the table's row whose b (columns up to 5) or y sequence is fragment.</summary>
    Private Shared Function Ion(table As String, fragment As String, column As Integer) As Double
        Dim rows = table.Split({vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries).Select(Function(r) r.Split(ControlChars.Tab).Select(Function(cell) cell.Trim()).ToArray())
        Return Double.Parse(rows.Single(Function(cells) cells.Length > 12 AndAlso cells(If(column <= 5, 5, 12)) = fragment)(column))
    End Function

    <Fact>
    Public Sub InputChecksShowTheirMessageAndLeaveTheResultsEmpty()
        Assert.Equal({"Sequence is Missing"}, Refused("", Sub(f) Return))
        Assert.Equal({"Error:  Unknown residue code.", "Sequence is Missing"}, Refused("PEP-TIDE", Sub(f) Return))
        ' The residues after a comma are not weighed either.
        Assert.Equal({"Error:  Unknown residue code.", "Sequence is Missing"}, Refused("GA,GK", Sub(f) Return))
        ' "No methionine or tryptophan residues are present in sequence" has no title.
        Assert.Equal({""}, Refused("PEPTIDE", Sub(f) Window.Count(f.chbMoxidized, f.txb_M_ox_number, "1")))
        Assert.Equal({"Missing residue code"}, Refused("PEPTIDE", Sub(f) f.chkBox_Glycan_A.Checked = True))
        Assert.Equal({"Not enough deamidation sites"}, Refused("NK", Sub(f) Window.Count(f.chb_Deamidation, f.txb_deamid_N_number, "2")))
        ' "[" is a residue code, single-oxidized methionine: the G typed before it stays.
        Assert.Equal(350.16239, Window.MonoisotopicMass("G[K", Sub(f) Return), 5)
    End Sub

    <Fact>
    Public Sub CountsAndSugarBoxesThatHoldNoNumberAreRefused()
        Assert.Equal({"Non-numeric input"}, Refused("MPEPTIDE", Sub(f) Window.Count(f.chbMoxidized, f.txb_M_ox_number, "one")))
        ' The asparagine limit reads the other N-glycan counts before their own checks run.
        Assert.Equal({"Missing Input"}, Refused("NNK", Sub(f)
                                                           Window.Count(f.chb_Deamidation, f.txb_deamid_N_number, "1")
                                                           Window.Count(f.chb_G0F, f.txb_G0F_number, "")
                                                       End Sub))
        Assert.Equal({"Non-numeric input"}, Refused("PEP?TIDE", Sub(f)
                                                                   f.chkBox_Glycan_A.Checked = True
                                                                   f.txb_Neu5Gc_a.Text = ""
                                                               End Sub))
        Assert.Equal({"Non-numeric input"}, Refused("PEP:TIDE", Sub(f)
                                                                   f.chkBox_Glycan_C.Checked = True
                                                                   f.txb_Galactose_C.Text = ""
                                                               End Sub))
    End Sub

    <Fact>
    Public Sub IonTableIsWithheldForAverageMassComplexesAndCountsNotLocalized()
        Using w As New Window()
            w.FindMass("PEPTIDE")
            Assert.Equal("Product ions are only displayed when the monoisotopic mass selection is active", w.Form.txbIons.Text)
        End Using
        Assert.Equal(NotLocalized, Ions("PEPTIDE&GG", Sub(f) Return))
        Assert.Equal(NotLocalized, Ions("PEPQTIDE", Sub(f) Window.Count(f.chb_Q_Deamidation, f.txb_deamid_Q_number, "1")))
        Assert.Equal(NotLocalized, Ions("PEPTIDE", Sub(f) Window.Count(f.chb_HexNAc_number, f.txb_HexNAc_number, "1")))
    End Sub

    <Fact>
    Public Sub PyroGlutamateOnlyAtAChainStart()
        ' PEPTIDE plus QK less NH3: the Q after "&" starts a chain.
        Assert.Equal(1056.49752, Window.MonoisotopicMass("PEPTIDE&QK", Sub(f) f.chkPyroGlutamate.Checked = True), 5)
        Assert.Equal({"Option not relevant", "Sequence is Missing"}, Refused("AQPEPTIDE", Sub(f) f.chkPyroGlutamate.Checked = True))
        ' The glycan code "?" ends the chain start that "&" opened.
        Assert.Equal({"Option not relevant", "Sequence is Missing"}, Refused("GK&?QK", Sub(f)
                                                                                   f.chkPyroGlutamate.Checked = True
                                                                                   f.chkBox_Glycan_A.Checked = True
                                                                               End Sub))
        Assert.Equal({"Error in ^ location in sequence", "Sequence is Missing"}, Refused("PE^PTIDE", Sub(f) Return))
    End Sub

    <Fact>
    Public Sub LabelledProductIonsWeighTheNitrogenOfKAndROnlyUnderTheirOwnLabel()
        ' 15N label: every nitrogen is 15N, K's included: the c ion GA takes K's nitrogen, the z ion KA loses it.
        Dim table = Ions("GAKA", Sub(f) f.ckbN15.Checked = True)
        Assert.Equal(149.08351, Ion(table, "GA", 4), 5)
        Assert.Equal(203.11799, Ion(table, "KA", 10), 5)
        ' 13C/15N R and K: the z ion loses the nitrogen of its own first residue, 15N only for R or K.
        Assert.Equal(297.14381, Ion(Ions("SAMPLER", Sub(f) f.chbRandK.Checked = True), "ER", 10), 5)
        Assert.Equal(374.25046, Ion(Ions("GRKA", Sub(f) f.chbRandK.Checked = True), "RKA", 10), 5)
    End Sub

    <Fact>
    Public Sub UserResidueBNeedsItsOptionAndItsMass()
        ' "Invalid residue code: B" has no title.
        Assert.Equal({"", "Sequence is Missing"}, Refused("PEPTIDEB", Sub(f) Return))
        Assert.Equal({"Mass for B code is missing"}, Refused("PEPTIDEB", Sub(f)
                                                                            f.chbUserDefinedMass.Checked = True
                                                                            f.txbUserResidue.Text = "S"
                                                                        End Sub))
    End Sub

    <Fact>
    Public Sub AverageMassUsesTheChosenElementSetAndThreeDecimalsWithSulfur()
        Using w As New Window()
            w.FindMass("PEPTIDE")
            Assert.Equal("799.82206", w.Form.txbMass.Text)
            w.FindMass("MPEPTIDE")
            Assert.Equal("931.021", w.Form.txbMass.Text)
            w.Form.rdb_biological_element.Checked = True
            w.FindMass("PEPTIDE")
            Assert.Equal("799.82654", w.Form.txbMass.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ChangingAnInputClearsTheResults()
        Using w As New Window()
            w.FindMass("PEPTIDE")
            w.Form.ckbN15.Checked = True
            Assert.Equal({"", ""}, {w.Form.txbMass.Text, w.Form.txbmz6.Text})
            w.FindMass("PEPTIDE")
            w.Form.txbSequence.Text = "PEPTIDES"
            Assert.Equal("", w.Form.txbMass.Text)
            Assert.False(w.Form.btnStdU.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub UncertaintyIsNotAvailableWithTheOrganicSourceSet()
        Using w As New Window()
            w.Form.rdb_biological_element.Checked = True
            w.FindMass("PEPTIDE")
            Assert.False(w.Form.btnStdU.Enabled)
            Assert.Equal("Not available with Organic Source", w.Form.btnStdU.Text)
        End Using
    End Sub

End Class
