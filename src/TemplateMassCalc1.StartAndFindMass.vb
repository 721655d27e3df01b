Partial Public Class TemplateMassCalc1
    Inherits System.Windows.Forms.Form

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Starting on average mass means product ions are not listed until monoisotopic mass is
        ' chosen.
        RdbAverageMass.Checked = True
        ToolStripStatusLabel2.Text = CStr(Now)

        btnFindMass.Focus()

        '********************************
        ' Set initial contstruct A values
        rdb_N_A.Checked = True ' Default to Asn linked
        ' default mannose-3 GlcNAc n =4
        txb_Mannose_A.Text = "3"
        txb_Fucose_A.Text = "1"
        txb_Nacetyl_A.Text = "4"
        txb_Galactose_A.Text = "0"
        txb_Neu5Gc_a.Text = "0"
        txb_GalN_A.Text = "0"
        txb_Glucose_A.Text = "0"
        txb_Sialic_A.Text = "0"

        '*********************************
        'Set initial contstruct B values
        rdb_N_B.Checked = True
        ' Same as construct A except one galactose.
        txb_Mannose_B.Text = "3"
        txb_Fucose_B.Text = "1"
        txb_Nacetyl_B.Text = "4"
        txb_Galactose_B.Text = "1"
        txb_Neu5Gc_b.Text = "0"
        txb_GalN_B.Text = "0"
        txb_Glucose_B.Text = "0"
        txb_Sialic_B.Text = "0"

        '*********************************
        'Set initial contstruct C values
        rdb_S_C.Checked = True ' use Hex (GalNAc) linked Ser or Thr
        ' Construct C uses one GalN and one galactose on Ser instead of the Asn-linked core.
        txb_Mannose_C.Text = "0"
        txb_Fucose_C.Text = "0"
        txb_Nacetyl_C.Text = "0"
        txb_Galactose_C.Text = "1"
        txb_Neu5Gc_C.Text = "0"
        txb_GalN_C.Text = "1"
        txb_Glucose_C.Text = "0"
        txb_Sialic_C.Text = "0"

        btnStdU.Enabled = False ' make user unit flag readout inactive until user input a mass.
        btnStdU.BackColor = Color.WhiteSmoke
        txbUout.Enabled = False ' make user unit flag txb readout inactive until user input a mass.

        running_label.Visible = False

        ' initiate the deamid N number to be text "0"
        txb_deamid_N_number.Text = "0"

        ' initiate the G0F number to be text "0"
        txb_G0F_number.Text = "0"
        txb_G1F_number.Text = "0"
        txb_G2F_number.Text = "0"

    End Sub

    Private Sub btnFindMass_Click(sender As Object, e As EventArgs) Handles btnFindMass.Click

        Dim decimalplace As Integer = 0
        Dim Mass As MassFormula

        ' Cleared first so a failed input check does not leave the previous user unit value
        ' showing.
        txbUout.Text = ""

        InitialConditionsMass()

        ' Verify or check input field data
        Dim SinSQ As SeqCarrier = SanitizeSequence(txbSequence.Text, True, False)


        ' Returns before any mass or ion field is written.
        If InputFieldErrorCheck(SinSQ) = False Then
            Exit Sub
        End If

        'Determine the decimals in the output. varibles instead of in resx  11/08/09
        '  Determine the molecular mass
        Mass = GetMass(SinSQ.txtSStext)

        ' And binds tighter than Or, so three decimals are used only with average mass and either
        ' sulfur counted or user residue "S"; every other case gets five.
        If Mass.intSulfur > 0 And RdbAverageMass.Checked Or UCase(txbUserResidue.Text) = "S" And RdbAverageMass.Checked = True Then
            decimalplace = 3
        Else
            decimalplace = 5
        End If

        'Display the results
        txbMass.Text = FormatNumber(GetNumber(Mass.Mass), decimalplace)

        ' Dividing by 1 keeps the singly charged line in the same form as the higher charges.
        txbmz1.Text = FormatNumber(GetNumber((Mass.Mass + conProtonMass) / 1), decimalplace)
        ' Every field shows (M + z × proton mass) / z for z = 2 to 6.
        txbmz2.Text = FormatNumber(GetNumber((Mass.Mass + 2 * conProtonMass) / 2), decimalplace)
        txbmz3.Text = FormatNumber(GetNumber((Mass.Mass + 3 * conProtonMass) / 3), decimalplace)
        txbmz4.Text = FormatNumber(GetNumber((Mass.Mass + 4 * conProtonMass) / 4), decimalplace)
        txbmz5.Text = FormatNumber(GetNumber((Mass.Mass + 5 * conProtonMass) / 5), decimalplace)
        txbmz6.Text = FormatNumber(GetNumber((Mass.Mass + 6 * conProtonMass) / 6), decimalplace)

        ' Determine the fragment ions in output
        If RdbMonoisotopicMass.Checked = True Then
            'Only show B and Y ions if correct
            If Not (SinSQ.txtSStext.Contains("&") Or _
                    chkBox_Sulfer.Checked = True Or _
                    chbMoxidized.Checked = True Or _
                    chb_Deamidation.Checked = True Or _
                    chb_Q_Deamidation.Checked = True Or _
                    chb_G0F.Checked = True Or _
                    chb_G1F_number.Checked = True Or _
                    chb_G2F_number.Checked = True Or _
                    chb_O_glycan.Checked = True Or _
                    chb_Hexose.Checked = True Or _
                    chb_HexNAc_number.Checked = True) Then
                ' Reached only when the sequence has no "&" and none of the listed modification
                ' boxes is checked; a new unlocalized modification needs its checkbox added to
                ' that test, or ions would be listed without it.
                txbIons.Enabled = True
                txbIons.Text = GetIons(SinSQ.txtSStext)
            Else
                txbIons.Text = "Product ions are not displayed when selected modifications are not localized to specific residues in the sequence or when multisubunit sequences are input."
                txbIons.Enabled = False
            End If
        Else
            'Product ions not calculated for average mass
            txbIons.Text = "Product ions are only displayed when the monoisotopic mass selection is active"
            txbIons.Enabled = False
        End If

        'Record time and date of each calculaion
        ToolStripStatusLabel2.Text = CStr(Now)

        ' Set variables to null for each calculation
        Mass.Mass = 0.0
        SinSQ.txtSStext = ""

        ' This only turns the user unit readout on; nothing here disables it again once it is on.
        If rdb_biological_element.Checked = False Then
            btnStdU.BackColor = Color.LightBlue
            btnStdU.Enabled = True
            txbUout.Enabled = True
        End If

    End Sub
End Class
