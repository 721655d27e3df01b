Imports System.Math
Partial Public Class TemplateMassCalc1
    Inherits System.Windows.Forms.Form

    Private Sub chb_G0F_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chb_G0F.CheckedChanged

        ' Both branches clear old results and set the count back to "0", so a toggle never leaves
        ' a count entered before it.
        If chb_G0F.Checked = True Then
            txb_G0F_number.Enabled = True
            ClearOutputText()
            txb_G0F_number.Text = "0"
        Else
            txb_G0F_number.Enabled = False
            ClearOutputText()
            txb_G0F_number.Text = "0"
        End If

        ' Focus goes back to btnFindMass whichever way the box was changed.
        btnFindMass.Focus()

        Return

    End Sub

    Private Sub chb_G1F_number_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chb_G1F_number.CheckedChanged

        If chb_G1F_number.Checked = True Then
            txb_G1F_number.Enabled = True
            ClearOutputText()
            txb_G1F_number.Text = "0"
        Else
            txb_G1F_number.Enabled = False
            ClearOutputText()
            txb_G1F_number.Text = "0"
        End If

        btnFindMass.Focus()

        Return

    End Sub

    Private Sub chb_G2F_number_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chb_G2F_number.CheckedChanged

        If chb_G2F_number.Checked = True Then
            txb_G2F_number.Enabled = True
            ClearOutputText()
            txb_G2F_number.Text = "0"
        Else
            txb_G2F_number.Enabled = False
            ClearOutputText()
            txb_G2F_number.Text = "0"
        End If

        btnFindMass.Focus()

        Return

    End Sub

    Private Sub chb_Q_Deamidation_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chb_Q_Deamidation.CheckedChanged

        ' Unlike the G0F, G1F and G2F boxes, this count is reset to an empty string rather than
        ' "0" in both states.
        If chb_Q_Deamidation.Checked = True Then
            txb_deamid_Q_number.Enabled = True
            ClearOutputText()
            txb_deamid_Q_number.Text = ""
        Else
            txb_deamid_Q_number.Enabled = False
            ClearOutputText()
            txb_deamid_Q_number.Text = ""
        End If

        btnFindMass.Focus()

        Return

    End Sub

    Private Sub chb_O_glycan_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chb_O_glycan.CheckedChanged

        If chb_O_glycan.Checked = True Then
            txb_O_link_number.Enabled = True
            ClearOutputText()
            txb_O_link_number.Text = ""
        Else
            txb_O_link_number.Enabled = False
            ClearOutputText()
            txb_O_link_number.Text = ""
        End If

        btnFindMass.Focus()

        Return

    End Sub

    Private Sub chb_Hexose_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chb_Hexose.CheckedChanged

        If chb_Hexose.Checked = True Then
            txb_Hexose_number.Enabled = True
            ClearOutputText()
            txb_Hexose_number.Text = ""
        Else
            txb_Hexose_number.Enabled = False
            ClearOutputText()
            txb_Hexose_number.Text = ""
        End If

        btnFindMass.Focus()

        Return

    End Sub

    Private Sub chb_HexNAc_number_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chb_HexNAc_number.CheckedChanged

        If chb_HexNAc_number.Checked = True Then
            txb_HexNAc_number.Enabled = True
            ClearOutputText()
            txb_HexNAc_number.Text = ""
        Else
            txb_HexNAc_number.Enabled = False
            ClearOutputText()
            txb_HexNAc_number.Text = ""
        End If

        btnFindMass.Focus()

        Return

    End Sub

    ''' <summary>
    ''' CheckedChanged fires on the radio button that turns off as well as the one that turns on, so
    ''' one switch clears the output twice.
    ''' </summary>
    Private Sub rdb_N_C_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdb_N_C.CheckedChanged
        ClearOutputText()
    End Sub

    Private Sub rdb_S_C_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdb_S_C.CheckedChanged
        ClearOutputText()
    End Sub

    Private Sub rdb_T_C_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdb_T_C.CheckedChanged
        ClearOutputText()
    End Sub

    Private Function UniformRandomNumber() As Double
        'NumRep = Numerical Recipes
        'NumRep random number generator - combine variables
        'NR random number generator is: ran2

        '  Random number + LCG generator constants for L'Ecuyer algorithm
        Const IM1 As Double = 2147483563
        Const IM2 As Double = 2147483399
        Const AM As Double = (1 / IM1)
        Const IMM1 As Double = IM1 - 1
        Const IA1 As Double = 40014
        Const IA2 As Double = 40692
        Const IQ1 As Double = 53668
        Const IQ2 As Double = 52774
        Const IR1 As Double = 12211
        Const IR2 As Double = 3791
        Const NTAB As Integer = 32
        Const NDIV As Double = (1 + IM1 / NTAB)
        Const RNMX As Double = 0.99999988

        'Persistent variables
        Static iy As Long
        Static iv(32) As Long
        Static idum2 As Long

        Dim ranResult As Double
        Dim n As Integer
        Dim idum As Double
        Dim j As Integer
        Dim k As Long
        Dim temp As Double

        ' Each call resets this state, reseeds and rebuilds the shuffle table below, so no
        ' sequence carries over from an earlier call.
        idum2 = 123456789
        iy = 0

        'NumRep random number generator - initialize
        Randomize()
        ' Randomize seeds Rnd from the system timer, so idum starts in (-1000, 0]. A non-positive
        ' idum is what makes the first pass build the table.
        idum = -Rnd() * 1000
        ' Only the first of the ten passes initializes, because idum stays positive after it. The
        ' result is the last accepted draw of the ten.
        For n = 1 To 10
            If idum <= 0 Then
                'initialize
                If -idum < 1 Then
                    idum = 1
                Else
                    idum = -idum
                End If
                idum2 = CLng(idum)
                ' Indexes 39 to 32 are eight warm-up steps whose values are discarded, and indexes
                ' 31 to 0 fill the table.
                For j = NTAB + 7 To 0 Step -1
                    'Load the shuffle table (after 8 warm-ups).

                    'Compute idum=mod(IA1*idum,IM1) without overflows
                    'by Schrage's method.
                    k = CLng(idum / IQ1)
                    ' IQ1 and IR1 split IM1 by IA1: 40014 * 53668 + 12211 = 2147483563.
                    idum = IA1 * (idum - k * IQ1) - IR1 * k
                    If idum < 0 Then idum = idum + IM1
                    If j < NTAB Then iv(j) = CLng(idum)
                Next j
                iy = iv(0)
            End If

            'Start here when not initializing.
            'Compute idum=mod(IA1*idum,IM1) without overflows by
            'Schrage's method.
            k = CLng(idum / IQ1)
            idum = IA1 * (idum - k * IQ1) - IR1 * k
            If idum < 0 Then idum = idum + IM1

            'Compute idum2=mod(IA2*idum2,IM2) likewise.
            k = CLng(idum2 / IQ2)
            ' IQ2 and IR2 split IM2 the same way: 40692 * 52774 + 3791 = 2147483399.
            idum2 = CLng(IA2 * (idum2 - k * IQ2) - IR2 * k)
            If idum2 < 0 Then idum2 = CLng(idum2 + IM2)

            ' NDIV is about 67108862, so the size of iy picks which table slot is used next.
            j = Int(iy / NDIV)

            'Here idum is shuffled, idum and idum2 are
            'combined to generate output.
            iy = iv(j) - idum2
            iv(j) = CLng(idum)
            ' Adding IMM1 keeps iy between 1 and IMM1, so temp = AM * iy lies strictly between 0
            ' and 1.
            If iy < 1 Then iy = CLng(iy + IMM1)
            temp = AM * iy

            ' A draw above RNMX is passed over and the previous one kept, so the returned value
            ' stays below 1.
            If temp <= RNMX Then ranResult = temp
        Next n

        Return ranResult

    End Function

    'used in "Find Mass by filling in amounts of each component in part of the structure"
    Private Structure MassFormula 'holds variables for gradual mass calc.
        Dim Mass As Double 'holds current residue mass
        Dim intCarbon As Integer
        Dim intHydrogen As Integer
        Dim intOxygen As Integer
        Dim intNitrogen As Integer
        Dim intSulfur As Integer
        Dim intSelenium As Integer
        Dim intSelenium78 As Integer
        Dim intSelenium80 As Integer
        Dim intRKcarbon As Integer
        Dim intRKnitrogen As Integer
        Dim intPhosphorus As Integer
    End Structure

    Private Structure SeqCarrier
        Dim txtSStext As String 'for holding carrier sequence
        Dim intCysCount As Integer    'number of cys in carrier protein sequence
        Dim blnS_free As Boolean 'a variable for the Checked state of chb_S_free.Checked
        Dim intGlnCount As Integer
        Dim intMetCount As Integer    'number of met in carrier protein sequence
        Dim intTrpCount As Integer    'number of trp in carrier protein sequence
        Dim intAsnCount As Integer    'number of asn in carrier protein sequence
        Dim intSerCount As Integer    'number of ser in carrier protein sequence
        Dim intThrCount As Integer    'number of thr in carrier protein sequence
        Dim intQmarkCount As Integer    'number of q marks in carrier protein sequence
        Dim intTildaCount As Integer    'number of ~ in carrier protein sequence
        Dim intColonCount As Integer    'number of ; in carrier protein sequence
    End Structure

    ''' <summary>
    ''' Same element fields as MassFormula but without a mass.
    ''' </summary>
    Private Structure NumberOfElements 'holds variables for number of elements in selected fragment
        Dim intCarbon As Integer
        Dim intHydrogen As Integer
        Dim intOxygen As Integer
        Dim intNitrogen As Integer
        Dim intSulfur As Integer
        Dim intSelenium As Integer
        Dim intSelenium78 As Integer
        Dim intSelenium80 As Integer
        Dim intRKcarbon As Integer
        Dim intRKnitrogen As Integer
        Dim intPhosphorus As Integer
    End Structure

End Class
