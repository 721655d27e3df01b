Partial Public Class TemplateMassCalc1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks the form in a fixed order and stops at the first failing rule, showing one message
    ''' and returning False. It returns True only when every checked option passes. Most failures
    ''' clear the result display first, so no stale result stays beside an error.
    ''' </summary>
    Private Function InputFieldErrorCheck(ByVal txtCheckSeq As SeqCarrier) As Boolean
        ' Both locals are set fresh on every call, so no result from an earlier validation carries
        ' over. intBseqpos is only compared with 0, as a found or not-found flag.
        Dim intBseqpos As Integer = 0
        ' blnSe_Cys is set only inside the first sulfur block and read only in the final sulfur
        ' check. It stays False whenever the sulfur option is unchecked.
        Dim blnSe_Cys As Boolean = False

        ' Only a truly empty box is caught here. A box that holds only spaces or other characters
        ' goes on to the carrier text test below.
        If txbSequence.Text = "" Then
            ClearOutputText()
            MessageBox.Show("Please enter sequence into Sequence Box.", "Sequence is Missing")
            Return False
        ElseIf txtCheckSeq.txtSStext = "" Or txtCheckSeq.txtSStext = " " Then
            ClearOutputText()
            MessageBox.Show("Please enter valid residue codes as sequence into the Sequence Box.", "Sequence is Missing")
            Return False
        Else
            ' The B-code mass is checked early. Whether the sequence actually contains a B is only
            ' checked further down.
            If chbUserDefinedMass.Checked Then
                ' Only empty text stops here. Non-empty text that is not a number, such as a space
                ' or "1.2x", is caught by the IsNumeric test below.
                If txbAddMass.Text = "" Then
                    ClearOutputText()
                    MessageBox.Show("Please enter user assigned mass.", "Mass for B code is missing")
                    Return False
                ElseIf Not IsNumeric(txbAddMass.Text) Then
                    ClearOutputText()
                    MessageBox.Show("Please enter numbers only for B code masses.", "Non-numeric input")
                    Return False
                End If
            End If

            ' Only the carrier's flag is consulted for this option. No count is compared and no
            ' text box is read, so this rule has no numeric input to check.
            If ckbAlkCysteine.Checked Then
                ' blnS_free is supplied by the carrier. The carboxyamidomethyl option needs at
                ' least one free Cys or Se-Cys.
                If Not txtCheckSeq.blnS_free Then
                    ClearOutputText()
                    MessageBox.Show("Carboxyamidomethyl cysteine option is not available without free Cys or Se-Cys in sequence")
                    Return False
                End If
            End If

            If chkBox_Sulfer.Checked Then
                ' InStr gives a 1-based position, or 0 when the letter is absent. Or-ing the four
                ' results is nonzero when any of C, U, X or Z occurs. The flag is only acted on in
                ' the final sulfur check, after every other rule has passed.
                If InStr(txtCheckSeq.txtSStext, "C") Or InStr(txtCheckSeq.txtSStext, "U") Or InStr(txtCheckSeq.txtSStext, "X") Or InStr(txtCheckSeq.txtSStext, "Z") Then blnSe_Cys = True
                ' The empty, numeric and range tests run in that order. CInt therefore only ever
                ' sees text that IsNumeric has already accepted.
                If txb_S_number.Text = "" Then
                    ClearOutputText()
                    MessageBox.Show("Please enter number of Sulfur atoms participating in disulfide bonds.", "Number is missing")
                    Return False
                ElseIf Not IsNumeric(txb_S_number.Text) Then
                    ClearOutputText()
                    MessageBox.Show("Please only enter numbers.", "Non-numeric input")
                    Return False
                ElseIf txtCheckSeq.intCysCount < CInt(txb_S_number.Text) Or CInt(txb_S_number.Text) < 0 Then
                    ClearOutputText()
                    MessageBox.Show("Number of Sulfur atoms cannot be greater than the number of free Cys or Se-Cys in Sequence or less than 0.", "Too many Sulfur atoms specified")
                    Return False
                End If
            End If

            ' Oxidation accepts either M or W as a site. The upper bound below uses the sum of
            ' both counts from the carrier, not either count alone.
            If chbMoxidized.Checked Then
                ' Presence is tested before the count. An empty count box is only reported when
                ' the sequence has a possible site.
                If InStr(txtCheckSeq.txtSStext, "M") = 0 And InStr(txtCheckSeq.txtSStext, "W") = 0 Then
                    ' This message and the two range messages in this block return without calling
                    ' ClearOutputText. Any earlier result stays on screen beside them.
                    MessageBox.Show("No methionine or tryptophan residues are present in sequence")
                    Return False
                ElseIf txb_M_ox_number.Text = "" Or txb_M_ox_number.Text = " " Then
                    ClearOutputText()
                    MessageBox.Show("Please enter desired number of methionine or tryptophon oxidations", "Missing Input")
                    Return False
                ElseIf Not IsNumeric(txb_M_ox_number.Text) Then
                    ClearOutputText()
                    MessageBox.Show("Please only enter numbers.", "Non-numeric input")
                    Return False
                ElseIf CInt(txb_M_ox_number.Text) < 1 Then
                    MessageBox.Show("Input desired number of methionine or tryptophon oxidations.", "Missing Input")
                    Return False
                ElseIf CInt(txb_M_ox_number.Text) > txtCheckSeq.intMetCount + txtCheckSeq.intTrpCount Then
                    MessageBox.Show("Number of oxidations cannot exceed sum of methionine and tryptophan residues in sequence.", "Not enough oxidation sites")
                    Return False
                End If
            End If

            ' Glutamine deamidation follows the same order as oxidation: site present, box filled,
            ' numeric, at least 1, then no more than the carrier's glutamine count.
            If chb_Q_Deamidation.Checked Then
                If InStr(txtCheckSeq.txtSStext, "Q") = 0 Then
                    MessageBox.Show("No glutamine residues are present in sequence")
                    Return False
                ElseIf txb_deamid_Q_number.Text = "" Or txb_deamid_Q_number.Text = " " Then
                    ClearOutputText()
                    MessageBox.Show("Please enter desired number of glutamine deamidations", "Missing Input")
                    Return False
                ElseIf Not IsNumeric(txb_deamid_Q_number.Text) Then
                    ClearOutputText()
                    MessageBox.Show("Please only enter numbers.", "Non-numeric input")
                    Return False
                ElseIf CInt(txb_deamid_Q_number.Text) < 1 Then
                    MessageBox.Show("Input desired number of glutamine deamidations.", "Missing Input")
                    Return False
                ElseIf CInt(txb_deamid_Q_number.Text) > txtCheckSeq.intGlnCount Then
                    MessageBox.Show("Number of glutamine deamidations cannot exceed the number of glutamine residues in sequence.", "Not enough deamidation sites")
                    Return False
                End If
            End If

            ' Asparagine deamidation and the three N-glycan options draw on the same pool of
            ' asparagines. Each of their upper bounds subtracts the other three boxes from
            ' intAsnCount.
            If chb_Deamidation.Checked Then
                If InStr(txtCheckSeq.txtSStext, "N") = 0 Then
                    MessageBox.Show("No asparagine residues are present in sequence")
                    Return False
                ElseIf txb_deamid_N_number.Text = "" Or txb_deamid_N_number.Text = " " Then
                    ClearOutputText()
                    MessageBox.Show("Please enter desired number of asparagine deamidations", "Missing Input")
                    Return False
                ElseIf Not IsNumeric(txb_deamid_N_number.Text) Then
                    ClearOutputText()
                    MessageBox.Show("Please only enter numbers.", "Non-numeric input")
                    Return False
                ElseIf CInt(txb_deamid_N_number.Text) < 1 Then
                    MessageBox.Show("Input desired number of asparagine deamidations.", "Missing Input")
                    Return False
                ElseIf CInt(txb_deamid_N_number.Text) > txtCheckSeq.intAsnCount - Val(txb_G0F_number.Text) - Val(txb_G1F_number.Text) - Val(txb_G2F_number.Text) Then
                    MessageBox.Show("The sum of the number of asparagine deamidations, G0F and G1F glycosylations cannot exceed the number of asparagines present in the sequence.", "Not enough deamidation sites")
                    Return False
                End If
            End If

            ' This is the same five-step order as the other counted options, checked against the
            ' shared asparagine pool.
            If chb_G0F.Checked Then
                If InStr(txtCheckSeq.txtSStext, "N") = 0 Then
                    MessageBox.Show("No asparagine residues are present in sequence")
                    Return False
                ElseIf txb_G0F_number.Text = "" Or txb_G0F_number.Text = " " Then
                    ClearOutputText()
                    MessageBox.Show("Please enter desired number of G0F glycans.", "Missing Input")
                    Return False
                ElseIf Not IsNumeric(txb_G0F_number.Text) Then
                    ClearOutputText()
                    MessageBox.Show("Please only enter numbers.", "Non-numeric input")
                    Return False
                ElseIf CInt(txb_G0F_number.Text) < 1 Then
                    MessageBox.Show("Input desired number of G0F glycans.", "Missing Input")
                    Return False
                ElseIf CInt(txb_G0F_number.Text) > txtCheckSeq.intAsnCount - Val(txb_G1F_number.Text) - Val(txb_G2F_number.Text) - Val(txb_deamid_N_number.Text) Then
                    MessageBox.Show("The sum of the number of asparagine deamidations, G0F and G1F glycosylations cannot exceed the number of asparagines present in the sequence.", "Not enough N-glycosylation sites")
                    Return False
                End If
            End If

            ' G1F repeats the G0F rules. Its own box is left out of the subtraction and G0F is
            ' subtracted in its place.
            If chb_G1F_number.Checked Then
                If InStr(txtCheckSeq.txtSStext, "N") = 0 Then
                    MessageBox.Show("No asparagine residues are present in sequence")
                    Return False
                ElseIf txb_G1F_number.Text = "" Or txb_G1F_number.Text = " " Then
                    ClearOutputText()
                    MessageBox.Show("Please enter desired number of G1F glycans.", "Missing Input")
                    Return False
                ElseIf Not IsNumeric(txb_G1F_number.Text) Then
                    ClearOutputText()
                    MessageBox.Show("Please only enter numbers.", "Non-numeric input")
                    Return False
                ElseIf CInt(txb_G1F_number.Text) < 1 Then
                    MessageBox.Show("Input desired number of G1F glycans.", "Missing Input")
                    Return False
                ElseIf CInt(txb_G1F_number.Text) > txtCheckSeq.intAsnCount - Val(txb_G0F_number.Text) - Val(txb_G2F_number.Text) - Val(txb_deamid_N_number.Text) Then
                    MessageBox.Show("The sum of the number of asparagine deamidations, G0F and G1F glycosylations cannot exceed the number of asparagines present in the sequence.", "Not enough N-glycosylation sites")
                    Return False
                End If
            End If

            ' G2F repeats the same rules. It subtracts G0F, G1F and deamidation from intAsnCount.
            If chb_G2F_number.Checked Then
                If InStr(txtCheckSeq.txtSStext, "N") = 0 Then
                    MessageBox.Show("No asparagine residues are present in sequence")
                    Return False
                ElseIf txb_G2F_number.Text = "" Or txb_G2F_number.Text = " " Then
                    ClearOutputText()
                    MessageBox.Show("Please enter desired number of G2F glycans.", "Missing Input")
                    Return False
                ElseIf Not IsNumeric(txb_G2F_number.Text) Then
                    ClearOutputText()
                    MessageBox.Show("Please only enter numbers.", "Non-numeric input")
                    Return False
                ElseIf CInt(txb_G2F_number.Text) < 1 Then
                    MessageBox.Show("Input desired number of G2F glycans.", "Missing Input")
                    Return False
                ElseIf CInt(txb_G2F_number.Text) > txtCheckSeq.intAsnCount - Val(txb_G0F_number.Text) - Val(txb_G1F_number.Text) - Val(txb_deamid_N_number.Text) Then
                    MessageBox.Show("The sum of the number of asparagine deamidations, G0F, G1F and G2F glycosylations cannot exceed the number of asparagines present in the sequence.", "Not enough N-glycosylation sites")
                    Return False
                End If
            End If

            ' Core-1 O-glycans accept either S or T as a site. The bound is the carrier's serine
            ' plus threonine count.
            If chb_O_glycan.Checked Then
                If InStr(txtCheckSeq.txtSStext, "S") = 0 And InStr(txtCheckSeq.txtSStext, "T") = 0 Then
                    MessageBox.Show("No serine or threonine residues are present in sequence")
                    Return False
                ElseIf txb_O_link_number.Text = "" Or txb_O_link_number.Text = " " Then
                    ClearOutputText()
                    MessageBox.Show("Please enter desired number of core-1 O-linked glycans.", "Missing Input")
                    Return False
                ElseIf Not IsNumeric(txb_O_link_number.Text) Then
                    ClearOutputText()
                    MessageBox.Show("Please only enter numbers.", "Non-numeric input")
                    Return False
                ElseIf CInt(txb_O_link_number.Text) < 1 Then
                    MessageBox.Show("Input desired number of core-1 O-linked glycans.", "Missing Input")
                    Return False
                ElseIf CInt(txb_O_link_number.Text) > txtCheckSeq.intSerCount + txtCheckSeq.intThrCount Then
                    MessageBox.Show("The number of core-1 glycosylations cannot exceed the number of serines and threonines present in the sequence.", "Not enough N-glycosylation sites")
                    Return False
                End If
            End If

            ' Glycation gets only a lower bound. No residue count limits it here.
            If chb_Hexose.Checked Then
                ' A blank or single-space box is reported as missing. Other non-numeric text is
                ' reported as non-numeric, and values below 1 are rejected without clearing the
                ' display.
                If txb_Hexose_number.Text = "" Or txb_Hexose_number.Text = " " Then
                    ClearOutputText()
                    MessageBox.Show("Please enter desired number of glycations.", "Missing Input")
                    Return False
                ElseIf Not IsNumeric(txb_Hexose_number.Text) Then
                    ClearOutputText()
                    MessageBox.Show("Please only enter numbers.", "Non-numeric input")
                    Return False
                ElseIf CInt(txb_Hexose_number.Text) < 1 Then
                    MessageBox.Show("Input desired number of glycations.", "Missing Input")
                    Return False
                End If
            End If

            ' Missing HexNAc gets only a lower bound, the same as glycation.
            If chb_HexNAc_number.Checked Then
                ' HexNAc is checked with the same three steps as hexose. No residue count limits
                ' it.
                If txb_HexNAc_number.Text = "" Or txb_HexNAc_number.Text = " " Then
                    ClearOutputText()
                    MessageBox.Show("Please enter desired number of missing HexNAc.", "Missing Input")
                    Return False
                ElseIf Not IsNumeric(txb_HexNAc_number.Text) Then
                    ClearOutputText()
                    MessageBox.Show("Please only enter numbers.", "Non-numeric input")
                    Return False
                ElseIf CInt(txb_HexNAc_number.Text) < 1 Then
                    MessageBox.Show("Input desired number of missing HexNAc.", "Missing Input")
                    Return False
                End If
            End If

            If chkBox_Glycan_A.Checked Then
                ' This branch is taken only when all seven composition fields are blank. One
                ' filled field is enough to pass.
                If txb_Mannose_A.Text = "" And txb_Galactose_A.Text = "" And txb_Fucose_A.Text = "" And txb_Sialic_A.Text = "" And txb_Nacetyl_A.Text = "" And txb_GalN_A.Text = "" And txb_Glucose_A.Text = "" Then
                    ClearOutputText()
                    MessageBox.Show("Please enter a value in at least one of the glycan residue input fields.", "Number is missing")
                    Return False
                ElseIf Not IsNumeric(txb_Mannose_A.Text) Or Not IsNumeric(txb_Galactose_A.Text) Or Not IsNumeric(txb_Fucose_A.Text) Or Not IsNumeric(txb_Sialic_A.Text) Or Not IsNumeric(txb_Nacetyl_A.Text) Or Not IsNumeric(txb_GalN_A.Text) Or Not IsNumeric(txb_Glucose_A.Text) Or Not IsNumeric(txb_Neu5Gc_a.Text) Then
                    ClearOutputText()
                    MessageBox.Show("Please only enter numbers in the glycan residue input fields.", "Non-numeric input")
                    Return False
                End If
            End If

            ' Glycan B repeats the glycan A checks on its own eight fields. Blank fields fail the
            ' numeric test in the same way.
            If chkBox_Glycan_B.Checked Then
                If txb_Mannose_B.Text = "" And txb_Galactose_B.Text = "" And txb_Fucose_B.Text = "" And txb_Sialic_B.Text = "" And txb_Nacetyl_B.Text = "" And txb_GalN_B.Text = "" And txb_Glucose_B.Text = "" Then
                    ClearOutputText()
                    MessageBox.Show("Please enter a value in at least one of the glycan residue input fields.", "Number is missing")
                    Return False
                ElseIf Not IsNumeric(txb_Mannose_B.Text) Or Not IsNumeric(txb_Galactose_B.Text) Or Not IsNumeric(txb_Fucose_B.Text) Or Not IsNumeric(txb_Sialic_B.Text) Or Not IsNumeric(txb_Nacetyl_B.Text) Or Not IsNumeric(txb_GalN_B.Text) Or Not IsNumeric(txb_Glucose_B.Text) Or Not IsNumeric(txb_Neu5Gc_b.Text) Then
                    ClearOutputText()
                    MessageBox.Show("Please only enter numbers in the glycan residue input fields.", "Non-numeric input")
                    Return False
                End If
            End If

            ' This check runs near the end, so a missing B is reported only after every
            ' modification count has passed.
            If chbUserDefinedMass.Checked Then
                ' intBseqpos is only tested against 0, as a found or not-found flag. The same
                ' variable is reused for each marker below.
                intBseqpos = InStr(txtCheckSeq.txtSStext, "B")
                ' InStr is case-sensitive by default. A lowercase b in the carrier text would not
                ' count as the marker.
                If intBseqpos = 0 Then
                    ClearOutputText()
                    MessageBox.Show("Your sequence does not have a B residue code", "Where's the B?")
                    Return False
                End If
            End If

            ' Marker checks come after the composition checks. A sequence with no ? but with blank
            ' glycan A fields gets the blank-field message first.
            If chkBox_Glycan_A.Checked Then
                ' A ? in the sequence marks where glycan A applies. Checking the option without
                ' one is rejected.
                intBseqpos = InStr(txtCheckSeq.txtSStext, "?")
                If intBseqpos = 0 Then
                    ClearOutputText()
                    MessageBox.Show("Your sequence does not have a ? residue code", "Missing residue code")
                    Return False
                End If
            End If

            If chkBox_Glycan_B.Checked Then
                ' A ~ in the sequence marks where glycan B applies.
                intBseqpos = InStr(txtCheckSeq.txtSStext, "~")
                If intBseqpos = 0 Then
                    ClearOutputText()
                    MessageBox.Show("Your sequence does not have a ~ residue code", "Missing residue code")
                    Return False
                End If
            End If

            ' Glycan C needs its : marker, then a number in each composition field.
            If chkBox_Glycan_C.Checked Then
                ' Glycan C has no blank-field test before this. All eight of its fields must pass
                ' IsNumeric, so any empty field is reported as non-numeric.
                intBseqpos = InStr(txtCheckSeq.txtSStext, ":")
                If intBseqpos = 0 Then
                    ClearOutputText()
                    MessageBox.Show("Your sequence does not have a : residue code", "Missing residue code")
                    Return False
                ElseIf Not IsNumeric(txb_Mannose_C.Text) Or Not IsNumeric(txb_Galactose_C.Text) Or Not IsNumeric(txb_Fucose_C.Text) Or Not IsNumeric(txb_Sialic_C.Text) Or Not IsNumeric(txb_Nacetyl_C.Text) Or Not IsNumeric(txb_GalN_C.Text) Or Not IsNumeric(txb_Glucose_C.Text) Or Not IsNumeric(txb_Neu5Gc_C.Text) Then
                    ClearOutputText()
                    MessageBox.Show("Please only enter numbers in the glycan residue input fields.", "Non-numeric input")
                    Return False
                End If
            End If

            ' The sulfur option has no qualifying residue, so it is rejected here, last. Every
            ' other message therefore has priority over this one.
            If chkBox_Sulfer.Checked Then
                ' blnSe_Cys was set at the start of the earlier sulfur block, from the same
                ' carrier text. It is True when any of C, U, X or Z occurs.
                If blnSe_Cys = False Then
                    ' This message does not call ClearOutputText, unlike most earlier failures.
                    MessageBox.Show("Please uncheck the Sulfur option as the sequence does not contain free cysteine", "Incompatible option")
                    Return False
                Else
                    ' Reaching this return means every checked option passed, including the sulfur
                    ' residue test.
                    Return True
                End If
            Else
                ' With the sulfur option unchecked, a call that reaches here has passed every
                ' other checked rule and returns True.
                Return True
            End If
        End If
    End Function

    ''' <summary>
    ''' The handler body is empty, so a click on this label changes nothing on the form.
    ''' </summary>
    Private Sub lblBaseResidue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblBaseResidue.Click

    End Sub

End Class
