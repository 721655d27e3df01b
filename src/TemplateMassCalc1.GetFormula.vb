' Maps one sequence symbol to atom counts. GetFormula returns a NumberOfElements with counts for
' carbon, hydrogen, nitrogen, oxygen, sulfur, phosphorus and three selenium fields. It also has
' separate carbon and nitrogen fields used only by K and R. Most symbols give fixed counts. K and
' R depend on chbRandK, and the glycan symbols ?, ~ and : read their own group of checkbox, count
' boxes and radio buttons, so those results depend on the form's state at the moment of the call.
' A symbol with no case comes back with the same counts as the empty string.
Imports System.Threading.Thread
Imports System.Math
Imports System.Net.Mail

Partial Public Class TemplateMassCalc1
    Inherits Form

    ''' <summary>
    ''' The argument is matched as a whole string, so only the listed single characters and the
    ''' empty string reach a case. Any other string, including one of several characters, falls
    ''' through the Select (there is no Case Else) and returns the starting counts. A Nothing
    ''' argument compares equal to "" under Visual Basic string comparison, so it takes the empty
    ''' case.
    ''' </summary>
    Private Function GetFormula(ByVal strResidue As String) As NumberOfElements
        ' Every case adds into this single value and at most one case runs. So each returned field
        ' is the matched case's additions on top of its starting value. Fields a case never names,
        ' such as intRKcarbon outside K and R or intPhosphorus outside J, ! and %, keep that
        ' starting value.
        Dim elements As NumberOfElements = Nothing
        Select Case strResidue
            ' The counts are for the residue form, one water fewer than the free molecule, so
            ' alanine here is C3H5NO rather than C3H7NO2. The += 0 lines change nothing; they only
            ' keep every case in the same eight-field layout.
            Case "A" 'Alanine
                elements.intCarbon += 3
                elements.intHydrogen += 5
                elements.intNitrogen += 1
                elements.intOxygen += 1
                elements.intSulfur += 0
                elements.intSelenium += 0
                elements.intSelenium78 += 0
                elements.intSelenium80 += 0
            Case "D" 'Aspartic
                elements.intCarbon += 4
                elements.intHydrogen += 5
                elements.intNitrogen += 1
                elements.intOxygen += 3
                elements.intSulfur += 0
                elements.intSelenium += 0
                elements.intSelenium78 += 0
                elements.intSelenium80 += 0
            ' E is C5H7NO3. The ^ and ) cases below are built from these same numbers.
            Case "E" 'Glutamic
                elements.intCarbon += 5
                elements.intHydrogen += 7
                elements.intNitrogen += 1
                elements.intOxygen += 3
                elements.intSulfur += 0
                elements.intSelenium += 0
                elements.intSelenium78 += 0
                elements.intSelenium80 += 0
            Case "F" 'Phenylalanine
                elements.intCarbon += 9
                elements.intHydrogen += 9
                elements.intNitrogen += 1
                elements.intOxygen += 1
                elements.intSulfur += 0
                elements.intSelenium += 0
                elements.intSelenium78 += 0
                elements.intSelenium80 += 0
            ' G is C2H3NO, the smallest fixed composition in the table.
            Case "G"
                elements.intCarbon += 2
                elements.intHydrogen += 3
                elements.intNitrogen += 1
                elements.intOxygen += 1
                elements.intSulfur += 0
                elements.intSelenium += 0
                elements.intSelenium78 += 0
                elements.intSelenium80 += 0
            ' H is one of the few fixed entries with more than two nitrogens; O also has three and
            ' R has four.
            Case "H" 'Histidine
                elements.intCarbon += 6
                elements.intHydrogen += 7
                elements.intNitrogen += 3
                elements.intOxygen += 1
                elements.intSulfur += 0
                elements.intSelenium += 0
                elements.intSelenium78 += 0
                elements.intSelenium80 += 0
            Case "I" 'Isoleucine
                elements.intCarbon += 6
                elements.intHydrogen += 11
                elements.intNitrogen += 1
                elements.intOxygen += 1
                elements.intSulfur += 0
                elements.intSelenium += 0
                elements.intSelenium78 += 0
                elements.intSelenium80 += 0
            ' When chbRandK is checked, K's six carbons and two nitrogens go into intRKcarbon and
            ' intRKnitrogen instead of intCarbon and intNitrogen, while hydrogen and oxygen stay
            ' in the ordinary fields. The atom totals are C6H12N2O either way, so only code that
            ' treats the RK fields differently sees any change.
            Case "K" 'Lysine unmodified
                ' The checkbox is read on every call, so toggling it affects only results computed
                ' afterwards, not counts a caller already holds.
                If Me.chbRandK.Checked Then
                    elements.intCarbon += 0
                    elements.intHydrogen += 12
                    elements.intNitrogen += 0
                    elements.intOxygen += 1
                    elements.intSulfur += 0
                    elements.intSelenium += 0
                    elements.intSelenium78 += 0
                    elements.intSelenium80 += 0
                    elements.intRKcarbon += 6
                    elements.intRKnitrogen += 2
                Else
                    elements.intCarbon += 6
                    elements.intHydrogen += 12
                    elements.intNitrogen += 2
                    elements.intOxygen += 1
                    elements.intSulfur += 0
                    elements.intSelenium += 0
                    elements.intSelenium78 += 0
                    elements.intSelenium80 += 0
                End If
            ' L adds exactly the same counts as I, so the two symbols produce identical results
            ' and cannot be separated by mass.
            Case "L"
                elements.intCarbon += 6
                elements.intHydrogen += 11
                elements.intNitrogen += 1
                elements.intOxygen += 1
                elements.intSulfur += 0
                elements.intSelenium += 0
                elements.intSelenium78 += 0
                elements.intSelenium80 += 0
            ' M is C5H9NO with one sulfur. The +, {, ] and [, <, / groups further down reuse this
            ' skeleton.
            Case "M"
                elements.intCarbon += 5
                elements.intHydrogen += 9
                elements.intNitrogen += 1
                elements.intOxygen += 1
                elements.intSulfur += 1
                elements.intSelenium += 0
                elements.intSelenium78 += 0
                elements.intSelenium80 += 0
            ' These N counts are the same ones the rdb_N radio buttons add in the glycan cases.
            Case "N" 'Asparagine
                elements.intCarbon += 4
                elements.intHydrogen += 6
                elements.intNitrogen += 2
                elements.intOxygen += 2
                elements.intSulfur += 0
                elements.intSelenium += 0
                elements.intSelenium78 += 0
                elements.intSelenium80 += 0
            Case "P" 'Proline
                elements.intCarbon += 5
                elements.intHydrogen += 7
                elements.intNitrogen += 1
                elements.intOxygen += 1
                elements.intSulfur += 0
                elements.intSelenium += 0
                elements.intSelenium78 += 0
                elements.intSelenium80 += 0
            Case "Q" 'Glutamine
                elements.intCarbon += 5
                elements.intHydrogen += 8
                elements.intNitrogen += 2
                elements.intOxygen += 2
                elements.intSulfur += 0
                elements.intSelenium += 0
                elements.intSelenium78 += 0
                elements.intSelenium80 += 0
            ' R uses the same split as K. With chbRandK checked, all 6 carbons and 4 nitrogens
            ' move to the RK fields. Unchecked, the full C6H12N4O stays in the ordinary fields.
            Case "R" 'Arginine unmodified
                If Me.chbRandK.Checked Then
                    elements.intCarbon += 0
                    elements.intHydrogen += 12
                    elements.intNitrogen += 0
                    elements.intOxygen += 1
                    elements.intSulfur += 0
                    elements.intSelenium += 0
                    elements.intSelenium78 += 0
                    elements.intSelenium80 += 0
                    elements.intRKcarbon += 6
                    elements.intRKnitrogen += 4
                Else
                    elements.intCarbon += 6
                    elements.intHydrogen += 12
                    elements.intNitrogen += 4
                    elements.intOxygen += 1
                    elements.intSulfur += 0
                    elements.intSelenium += 0
                    elements.intSelenium78 += 0
                    elements.intSelenium80 += 0
                End If
            ' The rdb_S radio buttons in the glycan cases repeat these S counts.
            Case "S" 'Serine
                elements.intCarbon += 3
                elements.intHydrogen += 5
                elements.intNitrogen += 1
                elements.intOxygen += 2
                elements.intSulfur += 0
                elements.intSelenium += 0
                elements.intSelenium78 += 0
                elements.intSelenium80 += 0
            ' The rdb_T radio buttons in the glycan cases repeat these T counts, and the ! case
            ' below adds HPO3 to them.
            Case "T" 'Threonine
                elements.intCarbon += 4
                elements.intHydrogen += 7
                elements.intNitrogen += 1
                elements.intOxygen += 2
                elements.intSulfur += 0
                elements.intSelenium += 0
                elements.intSelenium78 += 0
                elements.intSelenium80 += 0
            Case "V" 'Valine
                elements.intCarbon += 5
                elements.intHydrogen += 9
                elements.intNitrogen += 1
                elements.intOxygen += 1
                elements.intSulfur += 0
                elements.intSelenium += 0
                elements.intSelenium78 += 0
                elements.intSelenium80 += 0
            Case "W" 'Tryptophan
                elements.intCarbon += 11
                elements.intHydrogen += 10
                elements.intNitrogen += 2
                elements.intOxygen += 1
                elements.intSulfur += 0
                elements.intSelenium += 0
                elements.intSelenium78 += 0
                elements.intSelenium80 += 0
            Case "Y" '"Tyrosine
                elements.intCarbon += 9
                elements.intHydrogen += 9
                elements.intNitrogen += 1
                elements.intOxygen += 2
                elements.intSulfur += 0
                elements.intSelenium += 0
                elements.intSelenium78 += 0
                elements.intSelenium80 += 0
            ' U, X and Z share C's C3H5NO skeleton with its sulfur replaced by one selenium atom.
            ' They differ only in which field gets that atom (intSelenium, intSelenium78 or
            ' intSelenium80), which keeps the three apart in the result.
            Case "U"  'selenocysteine
                elements.intCarbon += 3
                elements.intHydrogen += 5
                elements.intNitrogen += 1
                elements.intOxygen += 1
                elements.intSulfur += 0
                elements.intSelenium += 1
                elements.intSelenium78 += 0
                elements.intSelenium80 += 0
            Case "X" 'selenocysteine
                elements.intCarbon += 3
                elements.intHydrogen += 5
                elements.intNitrogen += 1
                elements.intOxygen += 1
                elements.intSulfur += 0
                elements.intSelenium += 0
                elements.intSelenium78 += 1
                elements.intSelenium80 += 0
            Case "Z" 'selenocysteine
                elements.intCarbon += 3
                elements.intHydrogen += 5
                elements.intNitrogen += 1
                elements.intOxygen += 1
                elements.intSulfur += 0
                elements.intSelenium += 0
                elements.intSelenium78 += 0
                elements.intSelenium80 += 1
            ' *, # and @ add the Q composition C5H8N2O2 plus one selenium atom. As with U, X and
            ' Z, they differ only in the selenium field. The $ case adds the same skeleton with a
            ' sulfur instead.
            Case "*"
                elements.intCarbon += 5
                elements.intHydrogen += 8
                elements.intNitrogen += 2
                elements.intOxygen += 2
                elements.intSulfur += 0
                elements.intSelenium += 1
                elements.intSelenium78 += 0
                elements.intSelenium80 += 0
            Case "#"
                elements.intCarbon += 5
                elements.intHydrogen += 8
                elements.intNitrogen += 2
                elements.intOxygen += 2
                elements.intSulfur += 0
                elements.intSelenium += 0
                elements.intSelenium78 += 1
                elements.intSelenium80 += 0
            Case "@"
                elements.intCarbon += 5
                elements.intHydrogen += 8
                elements.intNitrogen += 2
                elements.intOxygen += 2
                elements.intSulfur += 0
                elements.intSelenium += 0
                elements.intSelenium78 += 0
                elements.intSelenium80 += 1
            Case "$"
                elements.intCarbon += 5
                elements.intHydrogen += 8
                elements.intNitrogen += 2
                elements.intOxygen += 2
                elements.intSulfur += 1
                elements.intSelenium += 0
                elements.intSelenium78 += 0
                elements.intSelenium80 += 0
            ' ^ is C5H6NO2, the E composition minus one hydrogen and one oxygen.
            Case "^"
                elements.intCarbon += 5
                elements.intHydrogen += 6
                elements.intNitrogen += 1
                elements.intOxygen += 2
                elements.intSulfur += 0
                elements.intSelenium += 0
                elements.intSelenium78 += 0
                elements.intSelenium80 += 0
            ' C carries one sulfur and nothing else extra, so its counts equal U's except for
            ' sulfur in place of selenium.
            Case "C"
                elements.intCarbon += 3
                elements.intHydrogen += 5
                elements.intNitrogen += 1
                elements.intOxygen += 1
                elements.intSulfur += 1
                elements.intSelenium += 0
                elements.intSelenium78 += 0
                elements.intSelenium80 += 0
            ' O is C12H19N3O2, six carbons, seven hydrogens, one nitrogen and one oxygen more than
            ' the unsplit K counts. Unlike K, it ignores chbRandK, so its carbon and nitrogen
            ' always go to the ordinary fields.
            Case "O"
                elements.intCarbon += 12
                elements.intHydrogen += 19
                elements.intNitrogen += 3
                elements.intOxygen += 2
                elements.intSulfur += 0
                elements.intSelenium += 0
                elements.intSelenium78 += 0
                elements.intSelenium80 += 0
            ' J, ! and % are the S, T and Y compositions each plus HPO3: one hydrogen, three
            ' oxygens and one phosphorus. For example, S's C3H5NO2 becomes C3H6NO5P here. These
            ' three are the only cases that add phosphorus.
            Case "J"
                elements.intCarbon += 3
                elements.intHydrogen += 6
                elements.intNitrogen += 1
                elements.intOxygen += 5
                elements.intSulfur += 0
                elements.intSelenium += 0
                elements.intSelenium78 += 0
                elements.intSelenium80 += 0
                elements.intPhosphorus += 1
            Case "!" 'newly added 13272006
                elements.intCarbon += 4
                elements.intHydrogen += 8
                elements.intNitrogen += 1
                elements.intOxygen += 5
                elements.intSulfur += 0
                elements.intSelenium += 0
                elements.intSelenium78 += 0
                elements.intSelenium80 += 0
                elements.intPhosphorus += 1
            Case "%" 'newly added 13272006
                elements.intCarbon += 9
                elements.intHydrogen += 10
                elements.intNitrogen += 1
                elements.intOxygen += 5
                elements.intSulfur += 0
                elements.intSelenium += 0
                elements.intSelenium78 += 0
                elements.intSelenium80 += 0
                elements.intPhosphorus += 1
            ' Adds nothing, so "" and Nothing return the starting counts. This gives the same
            ' result as an unlisted symbol, stated explicitly.
            Case ""
                elements.intCarbon += 0
                elements.intHydrogen += 0
                elements.intNitrogen += 0
                elements.intOxygen += 0
                elements.intSulfur += 0
                elements.intSelenium += 0
                elements.intSelenium78 += 0
                elements.intSelenium80 += 0
                elements.intPhosphorus += 0
            ' With chkBox_Glycan_A unchecked, ? adds nothing and returns the same counts as an
            ' unlisted symbol. When it is checked, each group A count box is multiplied by a
            ' per-unit formula and summed. Mannose, galactose and glucose count 6 C, 10 H, 5 O
            ' each; fucose has one oxygen fewer; the sialic and Neu5Gc boxes differ by one oxygen
            ' (8 vs 9).
            Case "?" 'newly added 20080225
                If Me.chkBox_Glycan_A.Checked Then
                    ' Every box in the group is parsed with CInt, so a single empty or non-numeric
                    ' box throws InvalidCastException and aborts the whole call. Fractional text
                    ' is rounded to a whole number, with halves going to even. A negative count is
                    ' accepted and subtracts atoms.
                    elements.intCarbon += (CInt(Me.txb_Mannose_A.Text) * 6 + CInt(Me.txb_Galactose_A.Text) * 6 + CInt(Me.txb_Fucose_A.Text) * 6 + CInt(Me.txb_Sialic_A.Text) * 11 + CInt(Me.txb_Nacetyl_A.Text) * 8 + CInt(Me.txb_GalN_A.Text) * 8 + CInt(Me.txb_Glucose_A.Text) * 6 + CInt(Me.txb_Neu5Gc_a.Text) * 11)
                    ' For example, 2 in the mannose box, 1 in the Nacetyl box, 0 elsewhere and
                    ' rdb_N_A checked gives C = 12 + 8 + 4 = 24, H = 20 + 13 + 6 = 39, O = 10 + 5
                    ' + 2 = 17 and N = 1 + 2 = 3.
                    elements.intHydrogen += (CInt(Me.txb_Mannose_A.Text) * 10 + CInt(Me.txb_Galactose_A.Text) * 10 + CInt(Me.txb_Fucose_A.Text) * 10 + CInt(Me.txb_Sialic_A.Text) * 17 + CInt(Me.txb_Nacetyl_A.Text) * 13 + CInt(Me.txb_GalN_A.Text) * 13 + CInt(Me.txb_Glucose_A.Text) * 10 + CInt(Me.txb_Neu5Gc_a.Text) * 17)
                    elements.intOxygen += (CInt(Me.txb_Mannose_A.Text) * 5 + CInt(Me.txb_Galactose_A.Text) * 5 + CInt(Me.txb_Fucose_A.Text) * 4 + CInt(Me.txb_Sialic_A.Text) * 8 + CInt(Me.txb_Nacetyl_A.Text) * 5 + CInt(Me.txb_GalN_A.Text) * 5 + CInt(Me.txb_Glucose_A.Text) * 5 + CInt(Me.txb_Neu5Gc_a.Text) * 9)
                    ' Only the sialic, Nacetyl, GalN and Neu5Gc boxes contribute nitrogen. The
                    ' terms multiplied by 0 still parse their boxes, so those boxes must still
                    ' hold numbers.
                    elements.intNitrogen += (CInt(Me.txb_Mannose_A.Text) * 0 + CInt(Me.txb_Galactose_A.Text) * 0 + CInt(Me.txb_Fucose_A.Text) * 0 + CInt(Me.txb_Sialic_A.Text) * 1 + CInt(Me.txb_Nacetyl_A.Text) * 1 + CInt(Me.txb_GalN_A.Text) * 1 + CInt(Me.txb_Glucose_A.Text) * 0 + CInt(Me.txb_Neu5Gc_a.Text) * 1)
                    ' These checks add the N, S or T counts from the fixed cases, so the symbol
                    ' stands for the sugars plus that residue. They are separate Ifs: every button
                    ' reporting Checked contributes, and with none checked only the sugars are
                    ' counted. Sulfur, selenium and phosphorus are never touched by the glycan
                    ' cases.
                    If Me.rdb_N_A.Checked Then
                        elements.intCarbon += 4
                        elements.intHydrogen += 6
                        elements.intNitrogen += 2
                        elements.intOxygen += 2
                        elements.intSulfur += 0
                        elements.intSelenium += 0
                        elements.intSelenium78 += 0
                        elements.intSelenium80 += 0
                    End If
                    If Me.rdb_S_A.Checked Then
                        elements.intCarbon += 3
                        elements.intHydrogen += 5
                        elements.intNitrogen += 1
                        elements.intOxygen += 2
                        elements.intSulfur += 0
                        elements.intSelenium += 0
                        elements.intSelenium78 += 0
                        elements.intSelenium80 += 0
                    End If
                    If Me.rdb_T_A.Checked Then
                        elements.intCarbon += 4
                        elements.intHydrogen += 7
                        elements.intNitrogen += 1
                        elements.intOxygen += 2
                        elements.intSulfur += 0
                        elements.intSelenium += 0
                        elements.intSelenium78 += 0
                        elements.intSelenium80 += 0
                    End If
                End If
            ' ~ repeats the ? calculation using the B group: chkBox_Glycan_B, the _B boxes,
            ' txb_Neu5Gc_b and the _B radio buttons. The per-unit numbers are written out
            ' separately in each glycan case, so the three cases agree only if they are edited
            ' together.
            Case "~"
                If Me.chkBox_Glycan_B.Checked Then
                    elements.intCarbon += (CInt(Me.txb_Mannose_B.Text) * 6 + CInt(Me.txb_Galactose_B.Text) * 6 + CInt(Me.txb_Fucose_B.Text) * 6 + CInt(Me.txb_Sialic_B.Text) * 11 + CInt(Me.txb_Nacetyl_B.Text) * 8 + CInt(Me.txb_GalN_B.Text) * 8 + CInt(Me.txb_Glucose_B.Text) * 6 + CInt(Me.txb_Neu5Gc_b.Text) * 11)
                    elements.intHydrogen += (CInt(Me.txb_Mannose_B.Text) * 10 + CInt(Me.txb_Galactose_B.Text) * 10 + CInt(Me.txb_Fucose_B.Text) * 10 + CInt(Me.txb_Sialic_B.Text) * 17 + CInt(Me.txb_Nacetyl_B.Text) * 13 + CInt(Me.txb_GalN_B.Text) * 13 + CInt(Me.txb_Glucose_B.Text) * 10 + CInt(Me.txb_Neu5Gc_b.Text) * 17)
                    elements.intOxygen += (CInt(Me.txb_Mannose_B.Text) * 5 + CInt(Me.txb_Galactose_B.Text) * 5 + CInt(Me.txb_Fucose_B.Text) * 4 + CInt(Me.txb_Sialic_B.Text) * 8 + CInt(Me.txb_Nacetyl_B.Text) * 5 + CInt(Me.txb_GalN_B.Text) * 5 + CInt(Me.txb_Glucose_B.Text) * 5 + CInt(Me.txb_Neu5Gc_b.Text) * 9)
                    ' As in group A, the zero-weight terms still parse their boxes, so every _B
                    ' box must hold a number.
                    elements.intNitrogen += (CInt(Me.txb_Mannose_B.Text) * 0 + CInt(Me.txb_Galactose_B.Text) * 0 + CInt(Me.txb_Fucose_B.Text) * 0 + CInt(Me.txb_Sialic_B.Text) * 1 + CInt(Me.txb_Nacetyl_B.Text) * 1 + CInt(Me.txb_GalN_B.Text) * 1 + CInt(Me.txb_Glucose_B.Text) * 0 + CInt(Me.txb_Neu5Gc_b.Text) * 1)
                    ' The same independent N, S and T checks as in group A, reading the _B radio
                    ' buttons.
                    If Me.rdb_N_B.Checked Then
                        elements.intCarbon += 4
                        elements.intHydrogen += 6
                        elements.intNitrogen += 2
                        elements.intOxygen += 2
                        elements.intSulfur += 0
                        elements.intSelenium += 0
                        elements.intSelenium78 += 0
                        elements.intSelenium80 += 0
                    End If
                    If Me.rdb_S_B.Checked Then
                        elements.intCarbon += 3
                        elements.intHydrogen += 5
                        elements.intNitrogen += 1
                        elements.intOxygen += 2
                        elements.intSulfur += 0
                        elements.intSelenium += 0
                        elements.intSelenium78 += 0
                        elements.intSelenium80 += 0
                    End If
                    If Me.rdb_T_B.Checked Then
                        elements.intCarbon += 4
                        elements.intHydrogen += 7
                        elements.intNitrogen += 1
                        elements.intOxygen += 2
                        elements.intSulfur += 0
                        elements.intSelenium += 0
                        elements.intSelenium78 += 0
                        elements.intSelenium80 += 0
                    End If
                End If
            ' : repeats the calculation for the C group: chkBox_Glycan_C, the _C boxes including
            ' txb_Neu5Gc_C, and the _C radio buttons. An unchecked box makes it add nothing.
            Case ":"
                If Me.chkBox_Glycan_C.Checked Then
                    elements.intCarbon += (CInt(Me.txb_Mannose_C.Text) * 6 + CInt(Me.txb_Galactose_C.Text) * 6 + CInt(Me.txb_Fucose_C.Text) * 6 + CInt(Me.txb_Sialic_C.Text) * 11 + CInt(Me.txb_Nacetyl_C.Text) * 8 + CInt(Me.txb_GalN_C.Text) * 8 + CInt(Me.txb_Glucose_C.Text) * 6 + CInt(Me.txb_Neu5Gc_C.Text) * 11)
                    elements.intHydrogen += (CInt(Me.txb_Mannose_C.Text) * 10 + CInt(Me.txb_Galactose_C.Text) * 10 + CInt(Me.txb_Fucose_C.Text) * 10 + CInt(Me.txb_Sialic_C.Text) * 17 + CInt(Me.txb_Nacetyl_C.Text) * 13 + CInt(Me.txb_GalN_C.Text) * 13 + CInt(Me.txb_Glucose_C.Text) * 10 + CInt(Me.txb_Neu5Gc_C.Text) * 17)
                    elements.intOxygen += (CInt(Me.txb_Mannose_C.Text) * 5 + CInt(Me.txb_Galactose_C.Text) * 5 + CInt(Me.txb_Fucose_C.Text) * 4 + CInt(Me.txb_Sialic_C.Text) * 8 + CInt(Me.txb_Nacetyl_C.Text) * 5 + CInt(Me.txb_GalN_C.Text) * 5 + CInt(Me.txb_Glucose_C.Text) * 5 + CInt(Me.txb_Neu5Gc_C.Text) * 9)
                    ' The nitrogen terms again parse all eight _C boxes, including the zero-weight
                    ' ones.
                    elements.intNitrogen += (CInt(Me.txb_Mannose_C.Text) * 0 + CInt(Me.txb_Galactose_C.Text) * 0 + CInt(Me.txb_Fucose_C.Text) * 0 + CInt(Me.txb_Sialic_C.Text) * 1 + CInt(Me.txb_Nacetyl_C.Text) * 1 + CInt(Me.txb_GalN_C.Text) * 1 + CInt(Me.txb_Glucose_C.Text) * 0 + CInt(Me.txb_Neu5Gc_C.Text) * 1)
                    ' As in the other groups, every checked _C radio button adds its residue
                    ' counts.
                    If Me.rdb_N_C.Checked Then
                        elements.intCarbon += 4
                        elements.intHydrogen += 6
                        elements.intNitrogen += 2
                        elements.intOxygen += 2
                        elements.intSulfur += 0
                        elements.intSelenium += 0
                        elements.intSelenium78 += 0
                        elements.intSelenium80 += 0
                    End If
                    If Me.rdb_S_C.Checked Then
                        elements.intCarbon += 3
                        elements.intHydrogen += 5
                        elements.intNitrogen += 1
                        elements.intOxygen += 2
                        elements.intSulfur += 0
                        elements.intSelenium += 0
                        elements.intSelenium78 += 0
                        elements.intSelenium80 += 0
                    End If
                    If Me.rdb_T_C.Checked Then
                        elements.intCarbon += 4
                        elements.intHydrogen += 7
                        elements.intNitrogen += 1
                        elements.intOxygen += 2
                        elements.intSulfur += 0
                        elements.intSelenium += 0
                        elements.intSelenium78 += 0
                        elements.intSelenium80 += 0
                    End If
                End If
            ' +, { and ] are M's C5H9NO skeleton with the sulfur replaced by one selenium atom.
            ' They are split over the three selenium fields as U, X and Z are.
            Case "+"
                elements.intCarbon += 5
                elements.intHydrogen += 9
                elements.intNitrogen += 1
                elements.intOxygen += 1
                elements.intSulfur += 0
                elements.intSelenium += 1
                elements.intSelenium78 += 0
                elements.intSelenium80 += 0
            Case "{"
                elements.intCarbon += 5
                elements.intHydrogen += 9
                elements.intNitrogen += 1
                elements.intOxygen += 1
                elements.intSulfur += 0
                elements.intSelenium += 0
                elements.intSelenium78 += 1
                elements.intSelenium80 += 0
            Case "]"
                elements.intCarbon += 5
                elements.intHydrogen += 9
                elements.intNitrogen += 1
                elements.intOxygen += 1
                elements.intSulfur += 0
                elements.intSelenium += 0
                elements.intSelenium78 += 0
                elements.intSelenium80 += 1
            ' [, < and / keep M's sulfur and add one, two and three oxygens respectively. So [ is
            ' C5H9NO2S and / is C5H9NO4S.
            Case "["
                elements.intCarbon += 5
                elements.intHydrogen += 9
                elements.intNitrogen += 1
                elements.intOxygen += 2
                elements.intSulfur += 1
                elements.intSelenium += 0
                elements.intSelenium78 += 0
                elements.intSelenium80 += 0
            Case "<"
                elements.intCarbon += 5
                elements.intHydrogen += 9
                elements.intNitrogen += 1
                elements.intOxygen += 3
                elements.intSulfur += 1
                elements.intSelenium += 0
                elements.intSelenium78 += 0
                elements.intSelenium80 += 0
            Case "/"
                elements.intCarbon += 5
                elements.intHydrogen += 9
                elements.intNitrogen += 1
                elements.intOxygen += 4
                elements.intSulfur += 1
                elements.intSelenium += 0
                elements.intSelenium78 += 0
                elements.intSelenium80 += 0
            ' } is the W composition C11H10N2O plus one oxygen.
            Case "}"
                elements.intCarbon += 11
                elements.intHydrogen += 10
                elements.intNitrogen += 2
                elements.intOxygen += 2
                elements.intSulfur += 0
                elements.intSelenium += 0
                elements.intSelenium78 += 0
                elements.intSelenium80 += 0
            ' ( has the same counts as D, so ( and D give identical results.
            Case "("
                elements.intCarbon += 4
                elements.intHydrogen += 5
                elements.intNitrogen += 1
                elements.intOxygen += 3
                elements.intSulfur += 0
                elements.intSelenium += 0
                elements.intSelenium78 += 0
                elements.intSelenium80 += 0
            ' ) has the same counts as E, so ) and E give identical results.
            Case ")"
                elements.intCarbon += 5
                elements.intHydrogen += 7
                elements.intNitrogen += 1
                elements.intOxygen += 3
                elements.intSulfur += 0
                elements.intSelenium += 0
                elements.intSelenium78 += 0
                elements.intSelenium80 += 0
        End Select
        ' The result carries no flag for whether a case matched. A caller cannot tell an unknown
        ' symbol, the empty string or a glycan symbol with its checkbox cleared apart by the
        ' counts alone.
        Return elements
    End Function
End Class
