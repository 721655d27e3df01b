' Builds the product-ion table for a residue sequence and keeps the form's result boxes in step
' with its inputs. GetIons splits the sequence at each position and gets prefix and suffix masses
' from GetMass. It applies the terminal and 15N options, read straight from the checkboxes, and
' formats every value through GetNumber and GetSpaces into tab-separated rows. Most option and
' text-box change handlers call ClearOutputText, so results computed under old settings are
' blanked rather than left next to new settings. Some handlers also enable or disable the input
' controls that belong to an option, and two Help menu handlers show fixed message boxes.
Partial Public Class TemplateMassCalc1
    Inherits System.Windows.Forms.Form

    'This code allows users to input a protein or peptide sequence using
    'single letter residue codes and obtain the mass (mono-isotopic or average).
    'The various (default) isotope abundances are selectable.  Options include:
    '   1) m/z for charge of 1+ through 6+
    '   2) product ions expected for tandem mass spectrometry experiment
    '   3) standard uncertainty obtained by Monte Carlo (MC) simulation.
    'A detailed set of instructions is in the 'Help' menu.

#Region "Define constants"
#End Region

    ''' <summary>
    ''' Returns a header line and then one row per residue position, each ending in vbCrLf. Row i
    ''' pairs the b and c values of the first i residues with the y and z values of residues i
    ''' through the end, so the two halves share residue i. Values that are not listed print as '
    ''' -----  ', and an empty sequence gives only the header. The result depends on ckbN15,
    ''' chkbxCtermAmidation, chkbxNtermEthyl, rdbC12diethyl, Chb_Acetylation and chbRandK as they
    ''' stand at the call.
    ''' </summary>
    Private Function GetIons(ByVal txtIonSeq As String) As String
        'This sub routine takes a peptide sequence and returns the corresponding b, c, y and z ions
        '  as a tab delimited table.
        Dim b12 As Double = 0       'CHON monoisotopic b-ion +1 for each runto
        Dim b22 As Double = 0       'CHON monoisotopic b-ion +2 for each runto
        Dim b32 As Double = 0       'CHON monoisotopic b-ion +3 for each runto
        Dim mfBIon As MassFormula   'CHONS b ion mass formula
        Dim b1ETD As Double = 0     'ETD monoisotopic c-ion +1 for each runto
        Dim b2ETD As Double = 0     'ETD monoisotopic c-ion +2 for each runto
        Dim b3ETD As Double = 0     'ETD monoisotopic c-ion +3 for each runto

        Dim y12 As Double = 0       'CHON monoisotopic y-ion +1 for each runto
        Dim y22 As Double = 0       'CHON monoisotopic y-ion +2 for each runto
        Dim y32 As Double = 0       'CHON monoisotopic y-ion +3 for each runto
        Dim mfYIon As MassFormula   'CHONS y ion mass formula
        Dim y1ETD As Double = 0     'CHON monoisotopic z+1-ion +1 for runto + H
        Dim yh121 As Double = 0     'CHON monoisotopic y+1-ion for noSH+1H +1
        Dim intCount As Integer     'counter for truncated sequences
        Dim mDiethyl As Double = 0 'N-terminal diethyl mass

        Dim mNitrogen As Double 'N14 or N15 mass
        Dim mWater As Double 'water mass removed from the b ion

        mNitrogen = 0
        mWater = 0
        Dim strNextResidue As String = ""  'the residue after the current position
        ' Monoisotopic atomic masses in daltons for the water, amidation, c-ion, z-ion, diethyl
        ' and acetyl terms below; the proton mass comes from conProtonMass instead.
        Dim mHydrogen As Double = 1.00782503207         'hydrogen monoisotopic
        Dim mOxygen As Double = 15.99491461956          'oxygen monoisotopic
        Dim mCarbon12 As Double = 12                    'PELSALIO value but not listed
        Dim mCarbon13 As Double = 13.0033548378         'PELSALIO C13 monoisotopic
        Dim mAcetyl As Double = 0
        Dim peptide1 As String = ""
        Dim peptide2 As String = ""
        Dim strBIndexPad As String = ""
        Dim strYIndexPad As String = ""
        Dim strCurrentResidue As String = ""  'the residue at the current position

        If ckbN15.Checked = False Then
            mNitrogen = 14.0030740048
        Else
            mNitrogen = 15.0001088982
        End If
        ' Water is 2 × 1.00782503207 + 15.99491461956 = 18.0105646837, taken off each prefix mass
        ' returned by GetMass before the b-ion m/z values are formed.
        mWater = mHydrogen * 2 + mOxygen * 1

        ' The 'b seq' heading gets Len − 2 spaces, since GetSpaces(5, Len) gives Len − 5 + 3,
        ' which makes it Len + 3 characters wide. A later b-sequence cell of i residues gets Len −
        ' i + 3 spaces and so has the same width; for an 8-residue sequence both are 11
        ' characters.
        GetIons = "b-ion" & vbTab & "  b(1+)   " & vbTab & "  b(2+)   " & vbTab & "  b(3+)   " & vbTab & _
        "  c(1+)   " & vbTab & "b seq" & GetSpaces(5, Len(txtIonSeq)) & vbTab & "y-ion" & vbTab & "  y(1+)   " & vbTab & _
        "  y(2+)   " & vbTab & "  y(3+)   " & vbTab & "  z-CID " & vbTab & "  z-ETD " & vbTab & "y seq   " & vbCrLf

        ' Trace for 'PEPK' at intCount = 2: peptide1 = 'PE', peptide2 = 'EPK', strNextResidue =
        ' 'P' and strCurrentResidue = 'E'. Strings.Left and Right return the whole string when
        ' asked for more characters than it has, so at intCount = 4 strNextResidue is 'K', the
        ' same as strCurrentResidue.
        For intCount = 1 To Len(txtIonSeq)
            peptide1 = Strings.Left(txtIonSeq, intCount)
            peptide2 = Strings.Right(txtIonSeq, (Len(txtIonSeq) - intCount) + 1)
            strNextResidue = Strings.Right(Strings.Left(txtIonSeq, intCount + 1), 1)
            strCurrentResidue = Strings.Left(Strings.Right(txtIonSeq, Len(txtIonSeq) - intCount + 1), 1)

            ' The prefix mass is rebuilt from the whole prefix on every pass rather than
            ' accumulated from the previous row, so each row depends only on its own prefix and
            ' the options.
            mfBIon = GetMass(peptide1)
            mfBIon.Mass = mfBIon.Mass - mWater

            If chkbxCtermAmidation.Checked Then
                ' The amidation adjustment is O + H − N − 2H, which with the other H terms
                ' cancelled is O − N − H. With 14N: 15.99491461956 − 14.0030740048 − 1.00782503207
                ' = 0.98401558269. With 15N it is −0.01301931071. On the first pass mNitrogen
                ' comes from the block above the loop. On later passes it still holds the value
                ' set near the end of the previous pass.
                mfBIon.Mass = mfBIon.Mass + (mOxygen + mHydrogen - mNitrogen - mHydrogen - mHydrogen)
            End If
            'formula and counts for fragment without s_s
            b12 = (mfBIon.Mass + conProtonMass) / 1
            ' These lines, like the y-ion and c-ion lines below, give m/z as (M + z × proton) / z.
            b22 = (mfBIon.Mass + 2 * conProtonMass) / 2
            ' Worked number: with mfBIon.Mass = 998 the 3+ value is 998 / 3 + conProtonMass, about
            ' 332.667 + conProtonMass.
            b32 = (mfBIon.Mass + 3 * conProtonMass) / 3
            'New section of beta mercaptoethanol things start wilth mfYIon and end
            'with mDiethyl variable
            If chkbxNtermEthyl.Checked Then
                ' mDiethyl depends only on the checkboxes, so it is the same on every pass. It is
                ' 4 × 12 + 8 × 1.00782503207 = 56.06260025656 with 12C, 4 × 13.0033548378 + 8H =
                ' 60.07601960776 with 13C, and 0 when the N-terminal option is off.
                If rdbC12diethyl.Checked Then
                    mDiethyl = (4 * mCarbon12) + (8 * mHydrogen)
                Else
                    mDiethyl = (4 * mCarbon13) + (8 * mHydrogen)
                End If
            Else
                mDiethyl = 0
            End If

            ' Both branches take the suffix mass from GetMass and subtract the diethyl amount.
            ' With acetylation on they also subtract 2 × 12 + 2H + O = 42.0105646837. No water is
            ' taken off the suffix.
            If Chb_Acetylation.Checked = False Then
                mfYIon = GetMass(peptide2)   'to calc from center out
                mfYIon.Mass = mfYIon.Mass - (mDiethyl)
            Else
                mAcetyl = (2 * mCarbon12) + (2 * mHydrogen) + (1 * mOxygen)
                mfYIon = GetMass(peptide2)   'to calc from center out
                mfYIon.Mass = mfYIon.Mass - (mAcetyl + mDiethyl) 'C12 PELSALIO natural abundance
            End If

            'formulat and profile for N end y-ion
            y12 = (mfYIon.Mass + conProtonMass) / 1
            ' Row 1 never prints y values, so the y ion of the full-length suffix is never listed
            ' even though it is computed.
            y22 = (mfYIon.Mass + 2 * conProtonMass) / 2
            y32 = (mfYIon.Mass + 3 * conProtonMass) / 3

            'adjust N15 amounts for K (and R if not random K) on to the peptide for
            'the calculations below
            If (strNextResidue = "K" Or strNextResidue = "R") And _
            ckbN15.Checked = False Then
                'minus N15 amount of mass
                If chbRandK.Checked = False Then
                    ' With ckbN15 off and chbRandK on, a K or R right after the prefix makes the
                    ' c-ion use a 15N mass instead of 14N. In every other case the nitrogen
                    ' follows ckbN15 alone.
                    mNitrogen = 14.0030740048
                Else
                    mNitrogen = 15.0001088982
                End If
            Else
                If ckbN15.Checked = False Then
                    mNitrogen = 14.0030740048
                Else
                    mNitrogen = 15.0001088981
                End If
            End If

            'formula and profiles for ETD c-ion
            b1ETD = (mfBIon.Mass + mNitrogen + 3 * mHydrogen + conProtonMass) / 1
            ' The c-ion adds mNitrogen + 3H to the b-ion mass before the protons. With 14N that is
            ' 14.0030740048 + 3.02347509621 = 17.02654910101, so a b mass of 500 gives a 1+ value
            ' of 517.02654910101 + conProtonMass.
            b2ETD = (mfBIon.Mass + mNitrogen + 3 * mHydrogen + 2 * conProtonMass) / 2
            b3ETD = (mfBIon.Mass + mNitrogen + 3 * mHydrogen + 3 * conProtonMass) / 3

            ' Resets mNitrogen to the plain 14N/15N value, so the z-ion step below starts from the
            ' sequence-wide label and not from the value chosen for the c-ion.
            If ckbN15.Checked = False Then
                mNitrogen = 14.0030740048
            Else
                mNitrogen = 15.0001088982
            End If

            ' The z-ion nitrogen follows the first residue of the suffix: with ckbN15 off, a K or
            ' R there uses 15N when chbRandK is on. Both z columns remove mNitrogen + 2H from the
            ' y mass, 16.01872406894 with 14N. The z-CID column (y1ETD) adds no proton, and the
            ' z-ETD column (yh121) adds one conProtonMass.
            If (strCurrentResidue = "K" Or strCurrentResidue = "R") And _
            ckbN15.Checked = False Then
                'minus N15 amount of mass
                If chbRandK.Checked = False Then
                    mNitrogen = 14.0030740048
                Else
                    mNitrogen = 15.0001088982
                End If
            End If

            'formula and profile for ETD z+1-ion and ETD -radical for ccd
            y1ETD = (mfYIon.Mass - mNitrogen - (2 * mHydrogen) + 0) / 1
            'c-minusH N15
            yh121 = (mfYIon.Mass - mNitrogen - (2 * mHydrogen) + conProtonMass) / 1

            ' A leading space for indices 1 to 9 keeps one-digit and two-digit b indices the same
            ' width; from index 100 on, the column grows.
            If intCount < 10 Then
                strBIndexPad = " "
            Else
                strBIndexPad = ""
            End If

            ' The y index printed is Len − intCount + 1, so this test pads it when that index is
            ' below 10. For a 12-residue sequence, rows 4 to 12 get the space.
            If Len(txtIonSeq) - intCount < 9 Then
                strYIndexPad = " "
            Else
                strYIndexPad = ""
            End If

            ' Row 1 shows only its two indices: no 1-residue b or c ion and no full-length y or z
            ' ion. A one-residue sequence stops here and never reaches the last-row branch.
            If intCount = 1 Then
                GetIons = GetIons & strBIndexPad & intCount & vbTab & "  -----  " & vbTab & "  -----  " & vbTab & "  -----  " & vbTab & _
                      "  -----  " & vbTab & GetSpaces(0) & vbTab & strYIndexPad & Len(txtIonSeq) & _
                      vbTab & "  -----  " & vbTab & "  -----  " & vbTab & "  -----  " & vbTab & "  -----  " & vbTab & "  -----  " & vbCrLf
                'if the largest fragment AND a pro then don't list y-z ions!
            ElseIf intCount = Len(txtIonSeq) Then
                ' The last row drops the full-length b and c ions. It still lists the y ions of
                ' the final residue alone, with the z columns dashed when that residue is P.
                GetIons = GetIons & strBIndexPad & intCount & vbTab & "  -----  " & vbTab & "  -----  " & vbTab & "  -----  " & vbTab & _
                  "  -----  "
                If strCurrentResidue <> "P" Then
                    GetIons = GetIons & vbTab & peptide1 & GetSpaces(intCount, Len(txtIonSeq)) & vbTab & strYIndexPad & _
                        Len(txtIonSeq) - intCount + 1 & vbTab & _
                        GetNumber(y12) & vbTab & GetNumber(y22) & vbTab & GetNumber(y32) & _
                        vbTab & GetNumber(y1ETD) & vbTab & GetNumber(yh121) & vbTab & peptide2 & vbCrLf
                Else
                    GetIons = GetIons & vbTab & peptide1 & GetSpaces(intCount, Len(txtIonSeq)) & vbTab & strYIndexPad & _
                        Len(txtIonSeq) - intCount + 1 & vbTab & _
                        GetNumber(y12) & vbTab & GetNumber(y22) & vbTab & GetNumber(y32) & vbTab & _
                        "  -----  " & vbTab & "  -----  " & vbTab & peptide2 & vbCrLf
                End If
            Else
                ' Only the c-ion column is dashed when the residue after the prefix is P; the
                ' three b values still print.
                If strNextResidue <> "P" Then ' dont list b ions that end with a pro!
                    GetIons = GetIons & strBIndexPad & intCount & vbTab & GetNumber(b12) & vbTab & _
                        GetNumber(b22) & vbTab & GetNumber(b32) & vbTab & GetNumber(b1ETD)
                Else
                    GetIons = GetIons & strBIndexPad & intCount & vbTab & GetNumber(b12) & vbTab & _
                        GetNumber(b22) & vbTab & GetNumber(b32) & vbTab & "  -----  "
                End If
                ' The y values always print; only the two z columns are dashed when the suffix
                ' starts with P.
                If strCurrentResidue <> "P" Then
                    GetIons = GetIons & vbTab & peptide1 & GetSpaces(intCount, Len(txtIonSeq)) & vbTab & strYIndexPad & _
                        Len(txtIonSeq) - intCount + 1 & vbTab & _
                        GetNumber(y12) & vbTab & GetNumber(y22) & vbTab & GetNumber(y32) & _
                        vbTab & GetNumber(y1ETD) & vbTab & GetNumber(yh121) & vbTab & peptide2 & vbCrLf
                Else
                    GetIons = GetIons & vbTab & peptide1 & GetSpaces(intCount, Len(txtIonSeq)) & vbTab & strYIndexPad & _
                        Len(txtIonSeq) - intCount + 1 & vbTab & _
                        GetNumber(y12) & vbTab & GetNumber(y22) & vbTab & GetNumber(y32) & vbTab & _
                        "  -----  " & vbTab & "  -----  " & vbTab & peptide2 & vbCrLf
                End If
            End If

        Next intCount
    End Function

    ''' <summary>
    ''' Blanks the mass, the six m/z boxes, the ion table and the uncertainty box, and returns
    ''' btnStdU to WhiteSmoke. This way no result stays on screen after an input it was computed
    ''' from has changed.
    ''' </summary>
    Private Sub ClearOutputText()
        txbMass.Text = ""
        txbmz1.Text = ""
        txbmz2.Text = ""
        'monoisotopic mass from minimum chage 1+ (txbmz1.text) to 6+ (txbmz6.text)
        txbmz3.Text = ""
        txbmz4.Text = ""
        txbmz5.Text = ""
        txbmz6.Text = ""
        txbIons.Text = ""
        txbUout.Text = ""
        btnStdU.BackColor = Color.WhiteSmoke
    End Sub
#Region "Calculate display of ion output"
    ''' <summary>
    ''' Returns intSeqLength + 3 spaces. GetIons passes 0 for row 1, so that cell is 3 spaces
    ''' wide.
    ''' </summary>
    Private Function GetSpaces(ByVal intSeqLength As Integer) As String
        'This function returns a string of spaces equal
        'to the sequence length
        Dim intCount As Integer = 0
        GetSpaces = ""
        For intCount = 1 To intSeqLength + 3
            GetSpaces = GetSpaces & " "
        Next intCount
    End Function

    ''' <summary>
    ''' Returns intSeqLength − intCount + 3 spaces, so a prefix of intCount characters plus its
    ''' padding is always intSeqLength + 3 wide. When intCount exceeds intSeqLength + 2, the loop
    ''' does not run and the result is empty.
    ''' </summary>
    Private Function GetSpaces(ByVal intCount As Integer, ByVal intSeqLength As Integer) As String
        'This function returns a string of spaces equal
        'to the amino position minus the residue length
        Dim intCounter As Integer = 0
        GetSpaces = ""
        For intCounter = 1 To intSeqLength - intCount + 3
            GetSpaces = GetSpaces & " "
        Next intCounter
    End Function

    ''' <summary>
    ''' Pads values below 100 with two spaces and values below 1000 with one, formats to five
    ''' decimals, then keeps only digits and '.' characters, which drops group separators. For
    ''' example, 56.7 gives '  56.70000', and where FormatNumber groups thousands with commas,
    ''' 1234.5 gives '1234.50000'. A minus sign is not kept either.
    ''' </summary>
    Private Function GetNumber(ByVal dblMass As Double) As String
        'This module formats the numbers being output to a string. This
        'is needed because an unknown number of characters can be in the
        'answer from VB, therefore, this function resets the output string
        'to a fixed length.
        Dim intCount As Integer = 0
        Dim strDigits As String = ""
        Dim strTempNum As String = ""
        Dim strFinal As String = ""
        Dim strPlaceHolder As String = ""
        GetNumber = ""
        If dblMass < 100 Then
            strPlaceHolder = "  "
        ElseIf dblMass < 1000 Then
            strPlaceHolder = " "
        Else
            strPlaceHolder = ""
        End If

        strTempNum = FormatNumber(dblMass, 5)
        strDigits = strPlaceHolder
        For intCount = 1 To Len(strTempNum)
            strFinal = Strings.Right(Strings.Left(strTempNum, intCount), 1)
            If IsNumeric(strFinal) Or strFinal = "." Then strDigits = strDigits & strFinal
        Next intCount
        GetNumber = strDigits
    End Function

#End Region


    ''' <summary>
    ''' Shows a fixed credits message; it reads and changes no form state.
    ''' </summary>
    Private Sub AuthorToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AuthorToolStripMenuItem.Click
        MessageBox.Show("Written by Jane Doe, Ph.D." & vbCr & "Example Research Agency" & vbCr & _
   "Example Laboratory" & vbCr & "Example Division" & vbCr & "Example Group" & vbCr & _
   "1 Example Street" & vbCr & "Exampletown, ST 00000" & vbCr & "October 2018  v1.20")
    End Sub
    ''' <summary>
    ''' Joins the seven constant blocks in order into one help message box; nothing in it depends on
    ''' form state.
    ''' </summary>
    Private Sub InstructionsForUseToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles InstructionsForUseToolStripMenuItem.Click
        Const strInstructions1 As String = "Paste or type protein/peptide sequence into Sequence box.  " & _
                                        "Numbers and control characters are ignored." & vbCr & vbCr
        Const strinstructions2 As String = "Press  --Find Mass--  and the mass in Daltons will be calculated" & _
        " and displayed in the Results output box. " & vbCr & _
         " m/z ions corresponding to 1+, 2+, 3+, 4+, 5+, 6+ charge states are also displayed." & vbCr & vbCr & _
         "y, b, c and z product ions are displayed only for the monoisotopic choice.  Also shown are the 2+ and " & _
         "3+ m/z for the y and b ions." & vbCr & vbCr & "Two forms of the z product ions are displayed.  z-CID" & _
         " is the structure from" & vbCr & "Johnson, et al (Anal Chem 59(21):2621-2625, 1987) which is relevant " & vbCr & _
         "to higher energy fragmentation associated with CID. z-ETD is the fragmentation" & vbCr & _
         "associated with ETD or ECD as shown in Syka, et al- (PNAS 26:9528-9533, 2004)." & vbCr & vbCr & _
         "Options for specific modifications can be chosen which will then be incorporated into the calculated mass." & vbCr & vbCr & _
         "Sequence Masses are calculated based on the accumulated occurrences of all the elements within each " & _
         "residue contained in the input sequence according to the residue formula displayed in the Residue Formula menu option. " & _
         " The sequence" & vbCr & "mass is the sum of the product of the accumulated totals, with the addition of" & _
         " water, based on the elemental masses." & vbCr & vbCr & _
         "Average masses were obtained from  Pure Appl. Chem. Vol. 88, No. 3, pp.265-291 " & vbCr & _
         "Standard Atomic Weight C: [12.0096, 12.0116]  H: [1.00784, 1.00811]  N: [14.00643, 14.00728]  O: [15.99903, 15.99977]   P: 30.973761998(5)  S: [32.059, 32.076] Se: 78.971(8)" & vbCr & _
         "Monoistopic masses were obtained 06Aug2018 from http://www.physics.pelsalio.gov/PhysRefData/Compositions/index.html" & vbCrLf & _
         "Monoisotopic C: 12.0000(0) H: 1.00782503223(9)  14N: 14.00307400443(20)  15N: 15.00010889888(64)  O: 15.99491461957(17) " & _
         "  P: 30.97376199842(5)  S: 31.9720711744(14)  78Se: 77.9173095(20)  80Se: 79.9165218(13)" & vbCr & "The organic source " & _
         "abundance corrected average mass values as reported by" & vbCr & "Zhang, Pan and Chen (Mass Spec Rev 28:147-176, 2009)." & _
         vbCr & "  C: 12.01079  H: 1.007968  N: 14.00669  O: 15.99937  S: 32.0639 " & vbCr & vbCr & _
         "The Residue Codes menu option lists the valid single letter codes for the residues including some modified residues." & vbCr & vbCr

        Const strinstructions3 As String = "A user defined mass can be added as residue code B in which a user specified " & _
         "mass is added to a specified base residue which may also be left blank." & vbCr & vbCr

        Const strinstructions4 As String = "Phosphorylated modifications of serine, threonine and tyrosine are " & _
                                        "assigned to residue codes J, !, and %, respectively." & vbCr & vbCr

        Const strinstructions5 As String = "Use ? , ~ , and : markers for N- or O-linked glycans by selecting option and inputing glycan counts."

        Const strinstructions6 As String = vbCr & vbCr

        Const strinstructions7 As String = " Press -Formula- button to obtain the elemental formula and mass of the list of peptides in the input box" & _
             vbCr & vbCr & "Version 1.1 incorporates option for diethyl modification and citation information " & _
             vbCr & "Version 1.2 incorporates options for correcting for disulfide bonds, adding" & _
             vbCr & "mass for N- or O- linked glycans and adding option to use organic source dependent elemental isotope abundances." & _
             vbCr & "Version 1.3 incorporates the Elemental Formula Reporting Function and changesSe-Cys alkylation from carboxymethyl to carboxyamidomethyl form" & vbCr & _
             "Version 1.31 updates the monoisotopic values to current PELSALIO data" & vbCr & _
             "Version 1.32 allows aggregate masses of multiple subunit protein complexes to be determined by separating sequences with ampersand (&)." & vbCr & _
             "Version 1.20  Added option to calculate Standard Uncertainty using Monte Carlo technique " & _
             "(number of trials = 100,000)." & vbCr & _
             "                       Added additional modifications for total mass.  Updated with latest values from PELSALIO database." & vbCr & _
             "                       Uncertainty for average values calculated using random picking for uniform distribution from " & _
             "the given interval (CHONS) or normal distribution from mean(sd) (P,S)." & vbCr & _
             "                        Uncertainty for monoisotopic values based on random picking from normal distribution mean(sd) " & _
             "of the most abundant isotope for all elements."

        MessageBox.Show(strInstructions1 & strinstructions2 & strinstructions3 & strinstructions4 & _
                 strinstructions5 & strinstructions6 & strinstructions7, "Instructions for PELSALIO Mass Calculator")
    End Sub
    ''' <summary>
    ''' Checking 15N clears the R/K option, and checking R/K clears 15N, so the two are never left
    ''' checked together and either one can be chosen straight from the other.
    ''' </summary>
    Private Sub ckbN15_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ckbN15.CheckedChanged
        ' Setting chbRandK.Checked here raises chbRandK_CheckedChanged only if it was checked.
        ' That handler's own clear of ckbN15 then changes nothing, so the two handlers do not keep
        ' calling each other.
        If ckbN15.Checked Then chbRandK.Checked = False
        ClearOutputText()
        btnFindMass.Focus()
    End Sub

    Private Sub ckbAlkCysteine_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ckbAlkCysteine.CheckedChanged
        ClearOutputText()
        btnFindMass.Focus()
    End Sub

    Private Sub chkPyroGlutamate_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkPyroGlutamate.CheckedChanged
        ClearOutputText()
        btnFindMass.Focus()
    End Sub

    Private Sub chbUserDefinedMass_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chbUserDefinedMass.CheckedChanged
        ' Turning the option on enables the mass and base-residue inputs and empties the residue.
        ' Turning it off also empties the added mass and disables both, so both boxes are left
        ' empty when disabled here. Each Text assignment also fires that box's TextChanged
        ' handler, which clears output again.
        If chbUserDefinedMass.Checked = True Then
            lblMass2Add.Enabled = True
            txbAddMass.Enabled = True
            lblBaseResidue.Enabled = True
            txbUserResidue.Enabled = True
            ClearOutputText()
            txbUserResidue.Text = ""
        Else
            lblMass2Add.Enabled = False
            txbAddMass.Text = ""
            txbAddMass.Enabled = False
            ClearOutputText()
            lblBaseResidue.Enabled = False
            txbUserResidue.Enabled = False
            txbUserResidue.Text = ""
        End If
        btnFindMass.Focus()
    End Sub

    Private Sub txbAddMass_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txbAddMass.TextChanged
        ClearOutputText()
    End Sub

    Private Sub txbUserResidue_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txbUserResidue.TextChanged
        ClearOutputText()
    End Sub

    ''' <summary>
    ''' The counterpart of the 15N handler: checking R/K clears ckbN15.
    ''' </summary>
    Private Sub chbRandK_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chbRandK.CheckedChanged
        If chbRandK.Checked Then ckbN15.Checked = False
        ClearOutputText()
        btnFindMass.Focus()
    End Sub

    ''' <summary>
    ''' Any sequence edit clears results, writes the current date and time to ToolStripStatusLabel2,
    ''' and disables btnStdU.
    ''' </summary>
    Private Sub txbSequence_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txbSequence.TextChanged
        ClearOutputText()
        ToolStripStatusLabel2.Text = CStr(Now)
        btnStdU.Enabled = False
    End Sub

    Private Sub RdbMonoisotopicMass_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RdbMonoisotopicMass.CheckedChanged
        ClearOutputText()
        btnFindMass.Focus()
    End Sub

    Private Sub RdbAverageMass_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RdbAverageMass.CheckedChanged
        ClearOutputText()
        btnFindMass.Focus()
    End Sub

    Private Sub Chb_Acetylation_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Chb_Acetylation.CheckedChanged
        ClearOutputText()
        btnFindMass.Focus()
    End Sub

    Private Sub rdbC12diethyl_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbC12diethyl.CheckedChanged

    End Sub

    Private Sub chkbxNtermEthyl_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkbxNtermEthyl.CheckedChanged
        ClearOutputText()
        btnFindMass.Focus()
        ' The 12C/13C choice only matters while N-terminal ethyl is on, since GetIons reads
        ' rdbC12diethyl only then; the radio buttons are enabled to match.
        If chkbxNtermEthyl.Checked = True Then
            rdbC12diethyl.Enabled = True
            rdbC13diethyl.Enabled = True
        Else
            rdbC12diethyl.Enabled = False
            rdbC13diethyl.Enabled = False
        End If
    End Sub

    Private Sub ToolStripMenuResidueCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuResidueCode.Click

    End Sub

    Private Sub chkBox_Sulfer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBox_Sulfer.CheckedChanged
        ' The sulfur count box is emptied both when the option is switched on and when it is
        ' switched off, and it is enabled only while the option is on.
        If chkBox_Sulfer.Checked = True Then
            txb_S_number.Enabled = True
            ClearOutputText()
            txb_S_number.Text = ""
        Else
            txb_S_number.Text = ""
            txb_S_number.Enabled = False
            ClearOutputText()
        End If
        btnFindMass.Focus()
    End Sub

    Private Sub txb_S_number_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txb_S_number.TextChanged
        ClearOutputText()
    End Sub

    Private Sub chkBox_Glycan_A_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBox_Glycan_A.CheckedChanged
        ' Enables or disables the eight glycan count boxes for set A and its N/S/T group box; the
        ' three rdb_*_A buttons are also enabled here when the option turns on. Focus then moves
        ' to the group box.
        If chkBox_Glycan_A.Checked = True Then
            txb_Mannose_A.Enabled = True
            txb_Galactose_A.Enabled = True
            txb_Fucose_A.Enabled = True
            txb_Sialic_A.Enabled = True
            txb_Nacetyl_A.Enabled = True
            txb_GalN_A.Enabled = True
            txb_Glucose_A.Enabled = True
            txb_Neu5Gc_a.Enabled = True
            grBox_NST_A.Enabled = True
            ClearOutputText()
            rdb_N_A.Enabled = True
            rdb_S_A.Enabled = True
            rdb_T_A.Enabled = True
        Else
            txb_Mannose_A.Enabled = False
            txb_Galactose_A.Enabled = False
            txb_Fucose_A.Enabled = False
            txb_Sialic_A.Enabled = False
            txb_Nacetyl_A.Enabled = False
            txb_GalN_A.Enabled = False
            txb_Glucose_A.Enabled = False
            txb_Neu5Gc_a.Enabled = False
            grBox_NST_A.Enabled = False


            If rdb_N_A.Checked = True Then
                rdb_N_A.Checked = True
            End If
            If rdb_S_A.Checked = True Then
                rdb_S_A.Checked = True
            End If
            If rdb_T_A.Checked = True Then
                rdb_T_A.Checked = True
            End If

            ClearOutputText()
        End If
        grBox_NST_A.Focus()
    End Sub

    ''' <summary>
    ''' Each glycan count box, like the other inputs, clears results on every edit.
    ''' </summary>
    Private Sub txb_Mannose_A_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txb_Mannose_A.TextChanged
        ClearOutputText()
    End Sub

    Private Sub chkBox_Glycan_B_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBox_Glycan_B.CheckedChanged
        ' Same enabling pattern for glycan set B, using its own count boxes and grBox_NST_B.
        If chkBox_Glycan_B.Checked = True Then
            txb_Mannose_B.Enabled = True
            txb_Galactose_B.Enabled = True
            txb_Fucose_B.Enabled = True
            txb_Sialic_B.Enabled = True
            txb_Nacetyl_B.Enabled = True
            txb_GalN_B.Enabled = True
            txb_Glucose_B.Enabled = True
            txb_Neu5Gc_b.Enabled = True
            grBox_NST_B.Enabled = True
            ClearOutputText()
        Else
            txb_Mannose_B.Enabled = False
            txb_Galactose_B.Enabled = False
            txb_Fucose_B.Enabled = False
            txb_Sialic_B.Enabled = False
            txb_Nacetyl_B.Enabled = False
            txb_GalN_B.Enabled = False
            txb_Glucose_B.Enabled = False
            txb_Neu5Gc_b.Enabled = False
            grBox_NST_B.Enabled = False

            If rdb_N_A.Checked = True Then
                rdb_N_A.Checked = True
            End If
            If rdb_S_A.Checked = True Then
                rdb_S_A.Checked = True
            End If
            If rdb_T_A.Checked = True Then
                rdb_T_A.Checked = True
            End If

            ClearOutputText()
        End If
        grBox_NST_B.Focus()
    End Sub

    Private Sub txb_Galactose_A_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txb_Galactose_A.TextChanged
        ClearOutputText()
    End Sub

    Private Sub txb_Fucose_A_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txb_Fucose_A.TextChanged
        ClearOutputText()
    End Sub

    Private Sub txb_Sialic_A_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txb_Sialic_A.TextChanged
        ClearOutputText()
    End Sub

    Private Sub txb_Nacetyl_A_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txb_Nacetyl_A.TextChanged
        ClearOutputText()
    End Sub

    Private Sub txb_GalN_A_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txb_GalN_A.TextChanged
        ClearOutputText()
    End Sub

    Private Sub txb_Glucose_A_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txb_Glucose_A.TextChanged
        ClearOutputText()
    End Sub

    Private Sub txb_Mannose_B_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txb_Mannose_B.TextChanged
        ClearOutputText()
    End Sub

    Private Sub txb_Galactose_B_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txb_Galactose_B.TextChanged
        ClearOutputText()
    End Sub

    Private Sub txb_Fucose_B_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txb_Fucose_B.TextChanged
        ClearOutputText()
    End Sub

    Private Sub txb_Sialic_B_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txb_Sialic_B.TextChanged
        ClearOutputText()
    End Sub

    Private Sub txb_Nacetyl_B_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txb_Nacetyl_B.TextChanged
        ClearOutputText()
    End Sub

    Private Sub txb_GalN_B_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txb_GalN_B.TextChanged
        ClearOutputText()
    End Sub

    Private Sub txb_Glucose_B_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txb_Glucose_B.TextChanged
        ClearOutputText()
    End Sub

    ''' <summary>
    ''' When a sibling radio button in the same group is checked, this also fires for the button
    ''' losing the check, so the clear can run twice for one click.
    ''' </summary>
    Private Sub rdb_N_A_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdb_N_A.CheckedChanged
        ClearOutputText()
    End Sub

    Private Sub rdb_S_A_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdb_S_A.CheckedChanged
        ClearOutputText()
    End Sub

    Private Sub rdb_T_A_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdb_T_A.CheckedChanged
        ClearOutputText()
    End Sub

    Private Sub rdb_N_B_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdb_N_B.CheckedChanged
        ClearOutputText()
    End Sub

    Private Sub rdb_S_B_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdb_S_B.CheckedChanged
        ClearOutputText()
    End Sub

    Private Sub rdb_T_B_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdb_T_B.CheckedChanged
        ClearOutputText()
    End Sub

    ''' <summary>
    ''' Restores the uncertainty button's label only; btnStdU.Enabled is not set here.
    ''' </summary>
    Private Sub rdb_PELSALIO_element_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdb_PELSALIO_element.CheckedChanged
        ClearOutputText()
        btnStdU.Text = "Mass Expanded Uc  (k=2)"
    End Sub

    ''' <summary>
    ''' The body does not test Checked, so it runs both when this option is chosen and when it is
    ''' left. Either way btnStdU ends up disabled with a WhiteSmoke back colour.
    ''' </summary>
    Private Sub rdb_biological_element_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdb_biological_element.CheckedChanged
        ClearOutputText()
        btnStdU.BackColor = Color.WhiteSmoke
        btnStdU.Enabled = False
        btnStdU.Text = "Not available with Organic Source"
    End Sub



    Private Sub txbTrouble_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ProgressBar1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txb_Neu5Gc_a_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txb_Neu5Gc_a.TextChanged
        ClearOutputText()
    End Sub

    Private Sub txb_Neu5Gc_b_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txb_Neu5Gc_b.TextChanged
        ClearOutputText()
    End Sub

    Private Sub GlycanToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GlycanToolStripMenuItem.Click

    End Sub


End Class
