Option Strict On
Imports System.Collections.Generic
Imports System.Math

Partial Public Class TemplateMassCalc1
    Inherits System.Windows.Forms.Form

    Private d As Long

#Region "Get Mass"
    'The function that calculates the mass of a particular sequence
    'Instead of having a giant case statement, the calculation
    'is done by looking up the number of atoms of [C,H,N,O,S]
    'for each amino acid in the sequence. Then the masses of the individual
    'atoms are summed and finally added to the mass of water, the terminating groups of
    'the peptide.
    'If the user has selected Selenomethionine where Methionine is found in the list of amino acids
    'then Selenomethionine is handled here.
    Private Function GetMass(ByVal txtSeq As String) As MassFormula
        ' A new MassFormula starts with all atom counts at zero, so every residue and modification
        ' below adds to an empty formula.
        Dim aaMass As New MassFormula
        Dim C_mono_mass As Double = 0
        Dim H_mono_mass As Double = 0
        Dim AddMass As Double
        Dim AddMasstotal As Double
        Dim CrosslinkNumber As Integer
        Dim N_mono_mass As Double = 0
        Dim ResidueElements As NumberOfElements
        Dim O_mono_mass As Double = 0
        Dim P_avg_mass As Double
        Dim PyroNumber As Integer
        Dim Se_avg_mass, Se78_mono_mass, Se80_mono_mass As Double
        Dim S_mono_mass As Double = 0
        Dim FormulaRKcarbon_mass, FormulaRKnitrogen_mass As Double
        Se_avg_mass = 0
        Se78_mono_mass = 77.91730928
        Se80_mono_mass = 79.9165218
        P_avg_mass = 0
        'Masses of the heavy carbon and nitrogen used for labelled residues
        FormulaRKcarbon_mass = 13.00335483507
        FormulaRKnitrogen_mass = 15.00010889888
        Dim ResidueNumber As Integer
        Dim strCurrentResidue As String = ""
        AddMasstotal = 0
        ResidueNumber = 0
        AddMass = 0
        CrosslinkNumber = 0
        PyroNumber = 0
        'Get components of formula

        For ResidueNumber = 0 To Len(txtSeq) - 1
            ' UCase lets lowercase sequences give the same result as uppercase.
            strCurrentResidue = UCase(txtSeq.Chars(ResidueNumber))
            If strCurrentResidue = "B" Then
                'The "as yet user defined amino acid" for B is excluded from the FormulaGen
                '   AND it cannot be converted into a generic Formula where O and C and H are summed for all non-user defined residues.
                'But it must be identified with the NumberOfElements UDT
                'So excluded from the generic Formula for each residue.
                AddMasstotal += CDbl(txbAddMass.Text)

                ' The user residue text replaces "B" before GetFormula, so its atoms are counted
                ' once per "B". The typed extra mass is also added once per "B": two B sites with
                ' 10.5 add 21.0. CDbl throws if the mass box is empty or not numeric.
                strCurrentResidue = UCase(txbUserResidue.Text)
                'Set ResidueElements using UDT NumberOfElements for this non-standard residue/group
                'Now add this returned Formula... Do each element Carbon, Hydrogen, Nitrogen...Oxygen
                'So the UDT "MassFormula" which contains the Formula for the non-standard "B" residue
            End If
            ' Every character goes through GetFormula, including "&" and "^", before they are
            ' counted below.
            ResidueElements = GetFormula(strCurrentResidue)

                aaMass.intCarbon = aaMass.intCarbon + ResidueElements.intCarbon
                aaMass.intHydrogen = aaMass.intHydrogen + ResidueElements.intHydrogen
                aaMass.intNitrogen = aaMass.intNitrogen + ResidueElements.intNitrogen
                aaMass.intOxygen = aaMass.intOxygen + ResidueElements.intOxygen
                aaMass.intSulfur = aaMass.intSulfur + ResidueElements.intSulfur
                aaMass.intSelenium = aaMass.intSelenium + ResidueElements.intSelenium
                aaMass.intSelenium78 = aaMass.intSelenium78 + ResidueElements.intSelenium78
                aaMass.intSelenium80 = aaMass.intSelenium80 + ResidueElements.intSelenium80

                aaMass.intRKcarbon = aaMass.intRKcarbon + ResidueElements.intRKcarbon
                aaMass.intRKnitrogen = aaMass.intRKnitrogen + ResidueElements.intRKnitrogen
                aaMass.intPhosphorus = aaMass.intPhosphorus + ResidueElements.intPhosphorus
            If strCurrentResidue = "&" Then
                '"& designates a crosslink (e.g. "Ub_2& ga" = digly crosslink Ubiq)
                CrosslinkNumber += 1
            End If
            If strCurrentResidue = "^" Then
                '"^" designates pyroglutamate; one hydrogen is taken off for each
                PyroNumber += 1
            End If

        Next
        ' Each "&" joins one more chain, and every chain carries its own terminal water, so H2O is
        ' added (CrosslinkNumber + 1) times. Each "^" then removes one hydrogen. For example, one
        ' "&" and two "^" give 2*2 - 2 = 2 extra H and 2 extra O. An empty sequence still gets a
        ' single H2O.
        aaMass.intHydrogen = aaMass.intHydrogen + ((CrosslinkNumber + 1) * 2 - PyroNumber * 1)
        aaMass.intOxygen = aaMass.intOxygen + ((CrosslinkNumber + 1) * 1)

        If RdbAverageMass.Checked Then
            If rdb_PELSALIO_element.Checked Then
                C_mono_mass = 12.0106
                H_mono_mass = 1.007975
                O_mono_mass = 15.9994
                S_mono_mass = 32.0675
                Se_avg_mass = 78.971
                P_avg_mass = 30.973761998
            End If
            If rdb_biological_element.Checked Then
                C_mono_mass = 12.01079
                H_mono_mass = 1.007968
                O_mono_mass = 15.99937
                S_mono_mass = 32.0639
                Se_avg_mass = 78.971
                ' Only this branch turns the labelled selenium counts into average selenium. The
                ' PELSALIO branch keeps the Se78 and Se80 monoisotopic values even in average
                ' mode.
                Se78_mono_mass = Se_avg_mass
                Se80_mono_mass = Se_avg_mass
                P_avg_mass = 30.973761998
            End If

            ' In average mode the nitrogen mass is set only when one of the element radio buttons
            ' is checked. If neither is checked, N_mono_mass stays 0.
            If Not ckbN15.Checked Then
                If rdb_PELSALIO_element.Checked Then
                    N_mono_mass = 14.006855
                End If
                If rdb_biological_element.Checked Then
                    N_mono_mass = 14.00669
                End If
            Else
                ' With N15 checked, every nitrogen atom is weighed as 15N, whichever element table
                ' is chosen.
                N_mono_mass = 15.00010889888 'new value 2/2007
            End If
        End If

        ' If neither mass mode is checked, all element masses stay 0, so Mass holds only the added
        ' raw masses.
        If RdbMonoisotopicMass.Checked Then
            C_mono_mass = 12
            H_mono_mass = 1.00782503223
            O_mono_mass = 15.99491461957
            S_mono_mass = 31.9720711744
            ' In monoisotopic mode, unlabelled selenium is weighed as Se-80.
            Se_avg_mass = Se80_mono_mass
            P_avg_mass = 30.97376199842

            If Not ckbN15.Checked Then
                N_mono_mass = 14.00307400443
            Else
                N_mono_mass = 15.00010889888
            End If
        End If

        If chkBox_Sulfer.Checked = True Then
            ' One hydrogen is removed per counted sulfur, so two bonded cysteines need a count of
            ' 2. CInt throws on empty or non-numeric text and rounds decimals to even: "2.5"
            ' becomes 2.
            aaMass.intHydrogen = aaMass.intHydrogen - CInt(txb_S_number.Text)
        End If

            'N terminal chemical modifications
            'Add one carbon to all N-termini
        If chkbxNtermEthyl.Checked = True Then
            If rdbC12diethyl.Checked = True Then
                ' The ethyl masses go into AddMass as fixed values, not atoms, so they are the
                ' same in average and monoisotopic mode.
                AddMass += 56.0626002568 'Was 56.0619002568
            Else
                'N-terminal full C13 isotope diethyl correction
                AddMass += 60.076019608 'Additional C13 toDiethyl from C nat (60.0756488)
            End If

        End If
        'C terminal chemical modifications
            'Add C2H2O to C-termini
        If Chb_Acetylation.Checked = True Then
            aaMass.intCarbon = aaMass.intCarbon + 2
            aaMass.intOxygen = aaMass.intOxygen + 1
            aaMass.intHydrogen = aaMass.intHydrogen + 2
        End If
            'Add for C-terminal amide substitute 1 O by 1 N and 1 H
            '(decrease in mass)
        If chkbxCtermAmidation.Checked = True Then
            ' In monoisotopic mode the net change is 14.00307 + 1.00783 - 15.99491 = -0.98401.
            aaMass.intNitrogen = aaMass.intNitrogen + 1
            aaMass.intOxygen = aaMass.intOxygen - 1
            aaMass.intHydrogen = aaMass.intHydrogen + 1
        End If

            'm=15.9949146196,
        If chbMoxidized.Checked = True Then
            ' Each counted oxidation adds one oxygen atom, so a count of 3 adds 3 O.
            aaMass.intOxygen = aaMass.intOxygen + (1 * CInt(txb_M_ox_number.Text))
        End If
            'Q -> E deamidation is the more prevalent way for Q deamidation to occur
            'Works for N-terminal and C-terminal Q
        If chb_Q_Deamidation.Checked = True Then
            ' Each deamidation gives -N -H +O. In monoisotopic mode that is 15.99491 - 14.00307 -
            ' 1.00783 = +0.98401 per site.
            aaMass.intNitrogen = aaMass.intNitrogen - (1 * CInt(txb_deamid_Q_number.Text))
            aaMass.intOxygen = aaMass.intOxygen + (1 * CInt(txb_deamid_Q_number.Text))
            aaMass.intHydrogen = aaMass.intHydrogen - (1 * CInt(txb_deamid_Q_number.Text))
        End If
        If chb_Deamidation.Checked = True Then
            aaMass.intNitrogen = aaMass.intNitrogen - (1 * CInt(txb_deamid_N_number.Text))
            aaMass.intOxygen = aaMass.intOxygen + (1 * CInt(txb_deamid_N_number.Text))
            aaMass.intHydrogen = aaMass.intHydrogen - (1 * CInt(txb_deamid_N_number.Text))
        End If
        'Add glycosylation
        If chb_G0F.Checked = True Then
            ' Each G0F count adds C56H92N4O39. The other glycan blocks below follow the same
            ' pattern with their own per-count formulas.
            aaMass.intCarbon = aaMass.intCarbon + (56 * CInt(txb_G0F_number.Text))
            aaMass.intHydrogen = aaMass.intHydrogen + (92 * CInt(txb_G0F_number.Text))
            aaMass.intNitrogen = aaMass.intNitrogen + (4 * CInt(txb_G0F_number.Text))
            aaMass.intOxygen = aaMass.intOxygen + (39 * CInt(txb_G0F_number.Text))
        End If
        If chb_G1F_number.Checked = True Then
            aaMass.intCarbon = aaMass.intCarbon + (62 * CInt(txb_G1F_number.Text))
            aaMass.intHydrogen = aaMass.intHydrogen + (102 * CInt(txb_G1F_number.Text))
            aaMass.intNitrogen = aaMass.intNitrogen + (4 * CInt(txb_G1F_number.Text))
            aaMass.intOxygen = aaMass.intOxygen + (44 * CInt(txb_G1F_number.Text))
        End If
        If chb_G2F_number.Checked = True Then
            aaMass.intCarbon = aaMass.intCarbon + (68 * CInt(txb_G2F_number.Text))
            aaMass.intHydrogen = aaMass.intHydrogen + (112 * CInt(txb_G2F_number.Text))
            aaMass.intNitrogen = aaMass.intNitrogen + (4 * CInt(txb_G2F_number.Text))
            aaMass.intOxygen = aaMass.intOxygen + (49 * CInt(txb_G2F_number.Text))
        End If
        If chb_O_glycan.Checked = True Then
            aaMass.intCarbon = aaMass.intCarbon + (14 * CInt(txb_O_link_number.Text))
            aaMass.intHydrogen = aaMass.intHydrogen + (23 * CInt(txb_O_link_number.Text))
            aaMass.intNitrogen = aaMass.intNitrogen + (1 * CInt(txb_O_link_number.Text))
            aaMass.intOxygen = aaMass.intOxygen + (10 * CInt(txb_O_link_number.Text))
        End If
        If chb_Hexose.Checked = True Then
            aaMass.intCarbon = aaMass.intCarbon + (6 * CInt(txb_Hexose_number.Text))
            aaMass.intHydrogen = aaMass.intHydrogen + (10 * CInt(txb_Hexose_number.Text))
            aaMass.intNitrogen = aaMass.intNitrogen + (0 * CInt(txb_Hexose_number.Text))
            aaMass.intOxygen = aaMass.intOxygen + (5 * CInt(txb_Hexose_number.Text))
        End If
        If chb_HexNAc_number.Checked = True Then
            aaMass.intCarbon = aaMass.intCarbon - (8 * CInt(txb_HexNAc_number.Text))
            aaMass.intHydrogen = aaMass.intHydrogen - (13 * CInt(txb_HexNAc_number.Text))
            aaMass.intNitrogen = aaMass.intNitrogen - (1 * CInt(txb_HexNAc_number.Text))
            aaMass.intOxygen = aaMass.intOxygen - (5 * CInt(txb_HexNAc_number.Text))
        End If
        ' Atom counts are weighed with the masses chosen above. AddMasstotal and AddMass are added
        ' as raw masses, untouched by the isotope or mode choice.
        aaMass.Mass = C_mono_mass * aaMass.intCarbon +
                H_mono_mass * aaMass.intHydrogen +
                N_mono_mass * aaMass.intNitrogen +
                O_mono_mass * aaMass.intOxygen +
                S_mono_mass * aaMass.intSulfur +
                Se_avg_mass * aaMass.intSelenium +
                Se78_mono_mass * aaMass.intSelenium78 +
                Se80_mono_mass * aaMass.intSelenium80 +
                FormulaRKcarbon_mass * aaMass.intRKcarbon +
                FormulaRKnitrogen_mass * aaMass.intRKnitrogen +
                P_avg_mass * aaMass.intPhosphorus +
                AddMasstotal + AddMass
        CrosslinkNumber = 0
        PyroNumber = 0
        Return aaMass

    End Function
#End Region
End Class
