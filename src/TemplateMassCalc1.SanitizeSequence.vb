Imports System.Text.RegularExpressions

Partial Public Class TemplateMassCalc1
    Inherits System.Windows.Forms.Form

#Region "Sanitize Sequence"

    ''' <summary>
    ''' Builds the polymer code string from a typed sequence. Each character is upper-cased,
    ''' counted, remapped and appended. txtSStext is filled only when the whole sequence is
    ''' accepted. A refused sequence shows a message and returns with txtSStext still empty. "&amp;"
    ''' is the line-break marker the output uses between chains.
    ''' </summary>
    Private Function SanitizeSequence(ByVal txtRawSequence As String, ByVal blnKeepCR As Boolean, ByVal blnFormula As Boolean) As SeqCarrier

        ' this function strips out blanks, tabs, returns, etc. from the sequence

        Dim strSourceString As String = ""
        Dim strInput As String = ""
        Dim strPrevious As String = ""
        Dim intPyroCounter As Integer = 0

        SanitizeSequence.txtSStext = ""
        SanitizeSequence.intCysCount = 0         ' sets counter for number of cysteine in the sequence to zero
        SanitizeSequence.blnS_free = False
        SanitizeSequence.intMetCount = 0         ' keeps track of number of methionines for the purpose of alkylation as methionone sulfoxide
        SanitizeSequence.intTrpCount = 0         ' keeps track of number of tryptophane for the purpose of N-terminal addition of 68.011 u mass
        SanitizeSequence.intQmarkCount = 0       ' keeps track of number of question marks for the purpose of adding water moleculev
        SanitizeSequence.intTildaCount = 0       ' keeps track of number of tildas

        'strip leading and trailing carriage returns from sequence
        txtRawSequence = Trim(txtRawSequence)

        ' Leading "&" markers and CR LF pairs are removed in any mix. A re-trim after each pass
        ' keeps spaces between them from stopping the loop. vbNewLine is two characters, hence Mid
        ' from position 3. Mid is 1-based, so Mid(s, 2) drops one character.
        Do While txtRawSequence.StartsWith("&") Or txtRawSequence.StartsWith(vbNewLine)

            ' Remove leading CR's
            If txtRawSequence.StartsWith("&") Then
                txtRawSequence = Mid(txtRawSequence, 2)
            End If
            If txtRawSequence.StartsWith(vbNewLine) Then
                txtRawSequence = Mid(txtRawSequence, 3)
            End If
            txtRawSequence = Trim(txtRawSequence)

        Loop

        ' This is the same clean-up at the end: Len - 1 drops a trailing "&" and Len - 2 drops a
        ' trailing CR LF. Example: "ACD" & vbNewLine & " &" loses the "&" on one pass and, after
        ' the re-trim, the line break on the next, ending as "ACD".
        Do While txtRawSequence.EndsWith("&") Or txtRawSequence.EndsWith(vbNewLine)
            ' remove trailing CR's
            If txtRawSequence.EndsWith("&") Then
                txtRawSequence = Mid(txtRawSequence, 1, Len(txtRawSequence) - 1)
            End If
            If txtRawSequence.EndsWith(vbNewLine) Then
                txtRawSequence = Mid(txtRawSequence, 1, Len(txtRawSequence) - 2)
            End If
            txtRawSequence = Trim(txtRawSequence)

        Loop
        ' Only in formula mode do inner CR LF pairs become "&" chain separators. Characters not
        ' listed in the Select Case below, such as inner spaces, are dropped without a message.
        If blnFormula Then
            ' change carriage returns to & signs
            txtRawSequence = txtRawSequence.Replace(vbNewLine, "&")
        End If


        Dim intCount As Integer = 0
        ' Indexing here is 0-based, while Mid above is 1-based. intCount = 0 is the first residue,
        ' and it is what the N-terminal checks test.
        For intCount = 0 To Len(Trim(txtRawSequence)) - 1

            ' gets the single letter code for each amino acid residue (or symbol) in the sequence
            strInput = UCase(Trim(txtRawSequence)(intCount))
            ' Convert the single letter residue code to a polymer symbol
            ' The following table of single letter codes and characters are used in the Visual Basic program and
            ' are compatible with the Protein polymer:
            ' A=Ala, C=Cys(free Cys), contains alkCys plus Cys disuphide linked, not Cys bound to another polymer, D=Asp, E=Glu, F=Phe, G=Gly, H=His, 
            ' I=Ile, K=Lys, L=Leu, M=Met, N=Asn, P=Pro, Q=Gln, R=Arg, S=Ser, T=Thr, U=selenoCys, V=Val, 
            ' W=Trp, X= unknown amino acid, Y=Tyr, Z= unknown amino acid

            ' The following table of single letter codes and characters are also used in the Visual Basic program BUT have
            ' No corresponding amino acid residue in the Protein polymer:
            ' B = Asx or Asn or Asp, J = Xle or Ile or Leu, O = Pyrrolysine, U = selenocysteine
            ' ! = sugar: selected from Pent or Hex or Hexn or HexNAc or deH2Pent
            ' $ = cysteine linked to an alkylted cysteine via a disulfide bond, @ = unknown amino acid when Cys is alkylated, #= unknown amino acid when Cys is alkylated.

            ' Peptide Polymer recognizes these characters as coming from polymer subunit #2 (cistein) and customizes the 
            ' monoisotopic mass and empirical formula for the peptide accordingly.

            '   PYROGLUTAMATION - THERE MAY BE A QUESTION AS TO WHETHER OR NOT THE QUE IS PYROGLUTAMATED.
            '   THIS MAY BE A QUESTIONABLE MODIIFCATION OR VARIABLE MODIFICATION OF THE PROTEIN.  FOR VARIABLE AND QUESTIONABLE MODIFICATIONS, PYROGLUTAMATION IS OFTEN NOT BARELY
            '   OBSERVABLE SO THAT CIRCLES ARE NOT ASSIGNED BY DB SEARCH FOR THE MODIFICATION.


            ' pyroglutamination can ALSO result as a spontaneous reaction from glutamic acid.  In this case, the glutamic acid is
            ' transformed to pyroglutamic acid by heat.  Thus, if there is a D or E at the N-terminus, IT COULD BE pyroglutamic acid.

            ' set counter for Cys residues and create sequence string with single letter amino acid codes and special symbols recognized by Peptide Polymer
            If strInput = "C" Then
                ' blnS_free is set for every C whether or not alkylation is checked.
                SanitizeSequence.blnS_free = True

                ' This remap runs before the Select Case, so with alkylation checked the Select
                ' sees "$" rather than "C" and appends "$". Alkylated residues are not added to
                ' intCysCount, so intCysCount counts only the residues left unalkylated.
                If ckbAlkCysteine.Checked = True Then       ' Checks for whether or not this is a Cys that is alkylated on the SH group or not
                    strInput = "$"
                Else
                    SanitizeSequence.intCysCount = SanitizeSequence.intCysCount + 1
                End If

            End If

            ' set counter for Met
            If strInput = "M" Then
                SanitizeSequence.intMetCount = SanitizeSequence.intMetCount + 1
            End If

            ' set counter for Asn
            If strInput = "N" Then
                SanitizeSequence.intAsnCount = SanitizeSequence.intAsnCount + 1
            End If

            ' set counter for Trp
            If strInput = "W" Then
                SanitizeSequence.intTrpCount = SanitizeSequence.intTrpCount + 1
            End If


            ' set counter for Gln to let know if it is the N-terminal residue
            If strInput = "Q" Then
                SanitizeSequence.intGlnCount = SanitizeSequence.intGlnCount + 1
            End If

            ' set counter for Ser residues
            If strInput = "S" Then
                SanitizeSequence.intSerCount = SanitizeSequence.intSerCount + 1
            End If

            ' set counter for Thr residues
            If strInput = "T" Then
                SanitizeSequence.intThrCount = SanitizeSequence.intThrCount + 1
            End If

            ' set counter for Selenocysteine Cys residues and create sequence string with single letter amino acid codes and special symbols recognized by Peptide Polymer
            If strInput = "U" Then
                ' U, X and Z follow the same rule as C. Each one sets blnS_free and, unless
                ' alkylation is checked, adds to intCysCount. For "CUXZ" unalkylated, intCysCount
                ' is 4 and the output is "CUXZ". Alkylated, intCysCount is 0 and the output is
                ' "$*#@".
                SanitizeSequence.blnS_free = True
                If ckbAlkCysteine.Checked = True Then
                    strInput = "*"
                Else
                    SanitizeSequence.intCysCount = SanitizeSequence.intCysCount + 1
                End If
            End If

            ' set counter for Cys residues and create sequence string with single letter amino acid codes and special symbols recognized by Peptide Polymer
            If strInput = "X" Then
                SanitizeSequence.blnS_free = True
                If ckbAlkCysteine.Checked = True Then
                    strInput = "#"
                Else
                    SanitizeSequence.intCysCount = SanitizeSequence.intCysCount + 1
                End If
            End If

            ' set counter for Cys residues and create sequence string with single letter amino acid codes and special symbols recognized by Peptide Polymer
            If strInput = "Z" Then
                SanitizeSequence.blnS_free = True
                If ckbAlkCysteine.Checked = True Then
                    strInput = "@"
                Else
                    SanitizeSequence.intCysCount = SanitizeSequence.intCysCount + 1
                End If
            End If

            Select Case strInput

                Case "A"                                ' Alanine
                    strSourceString = strSourceString & "A"
                    ' Every accepted residue clears strPrevious, so the "&" test only looks at the
                    ' character directly before the current one.
                    strPrevious = ""

                Case "D"                                ' Aspartic acid
                    strSourceString = strSourceString & "D"
                    strPrevious = ""

                Case "F"                                ' Phenylalanine
                    strSourceString = strSourceString & "F"
                    strPrevious = ""

                Case "G"                                ' Glycine
                    strPrevious = ""
                    strSourceString = strSourceString & "G"

                Case "H"                                ' Histidine
                    strSourceString = strSourceString & "H"
                    strPrevious = ""

                Case "I"                                ' Isoleucine
                    strSourceString = strSourceString & "I"
                    strPrevious = ""

                Case "K"                                ' Lysine
                    strSourceString = strSourceString & "K"
                    strPrevious = ""

                Case "L"                                ' Leucine
                    strSourceString = strSourceString & "L"
                    strPrevious = ""

                Case "M"                                ' Methionine
                    strSourceString = strSourceString & "M"
                    strPrevious = ""

                Case "N"                                ' Aspargine
                    strSourceString = strSourceString & "N"
                    strPrevious = ""

                Case "P"                                ' Proline
                    strSourceString = strSourceString & "P"
                    strPrevious = ""

                Case "R"                                ' Arginine
                    strSourceString = strSourceString & "R"
                    strPrevious = ""

                Case "S"                                ' Serine
                    strSourceString = strSourceString & "S"
                    strPrevious = ""

                Case "T"                                ' Threonine
                    strSourceString = strSourceString & "T"
                    strPrevious = ""

                Case "V"                                ' Valine
                    strSourceString = strSourceString & "V"
                    strPrevious = ""

                Case "W"                                ' Tryptophane
                    strSourceString = strSourceString & "W"
                    strPrevious = ""

                Case "Y"                                ' Tyrosine
                    strSourceString = strSourceString & "Y"
                    strPrevious = ""

                Case "U"                                ' Selenocysteine
                    strSourceString = strSourceString & "U"
                    strPrevious = ""

                Case "X"                                ' Unknown amino acid
                    strSourceString = strSourceString & "X"
                    strPrevious = ""

                Case "Z"                                ' Unknown amino acid
                    strSourceString = strSourceString & "Z"
                    strPrevious = ""

                Case "*"                                ' Alkylated selenocysteine
                    strSourceString = strSourceString & "*"
                    strPrevious = ""

                Case "#"                                ' Unknown amino acid when Cys is alkylated
                    strSourceString = strSourceString & "#"
                    strPrevious = ""

                Case "@"                                ' Unknown amino acid when Cys is alkylated
                    strSourceString = strSourceString & "@"
                    strPrevious = ""

                Case "$"                                ' cysteine linked to alkylated Cys through disulfide bond
                    strSourceString = strSourceString & "$"
                    strPrevious = ""

                ' Runs of "&" collapse to one, so "A&&B" becomes "A&B". Setting strPrevious to "&"
                ' is also what lets the next residue count as an N-terminus for pyroglutamate.
                Case "&"                                ' carriage returns (depending upon the value of blnKeepCR)
                    If strPrevious = "&" Then
                    Else
                        strSourceString = strSourceString & "&" ' this symbol is used in the amino acid sequence to designate a carriage return for Peptide Polymer
                        strPrevious = "&"
                    End If

                ' A typed "^" is accepted only at the start of a chain. Anywhere else it refuses
                ' the whole sequence and leaves txtSStext empty, unlike Q or E, which simply stay
                ' as themselves.
                Case "^"                                ' PYROGLUTAMATION of Q and E is noted by adding this symbol to the polymer code in place of the Q or E.  The 
                    '   process adds a carbonyl and removes a one or two-carbon unit from the Q or E.  
                    If strPrevious = "&" Or intCount = 0 Then               'Pyroglutamic acid can only appear at the N-terminus
                        strSourceString = strSourceString & "^"
                        strPrevious = ""
                        intPyroCounter = intPyroCounter + 1
                    Else
                        MessageBox.Show("Residue code for pyroglutamate (^) only allowed at N-terminal location.", "Error in ^ location in sequence")
                        Exit Function
                    End If

                ' With the pyroglutamate option on, Q becomes "^" only as the first character or
                ' right after an "&", that is, at the start of a chain. Any other Q stays Q.
                ' Example: "QAQ" gives "^AQ" and intPyroCounter 1. intGlnCount was already raised
                ' above, so a converted N-terminal Q still counts as Gln.
                Case "Q"                                ' PYROGLUTAMATION of Q and E is noted by adding this symbol to the polymer code in place of the Q or E.  The 
                    '   process adds a carbonyl and removes a one or two-carbon unit from the Q or E.  
                    If chkPyroGlutamate.Checked Then    ' If checked, this converts Q to pyroglutamic acid in the sequence when string is submitted to the Peptide Polymer
                        If strPrevious = "&" Or intCount = 0 Then               'Pyroglutamic acid can only appear at the N-terminus
                            strSourceString = strSourceString & "^"
                            strPrevious = ""
                            intPyroCounter = intPyroCounter + 1
                        Else
                            strSourceString = strSourceString & "Q"
                            strPrevious = ""
                        End If
                    Else
                        strSourceString = strSourceString & "Q"
                        strPrevious = ""
                    End If
                ' E follows the same start-of-chain rule as Q, so "EAE&EK" gives "^AE&^K" with
                ' intPyroCounter 2.
                Case "E"                                ' PYROGLUTAMATION of Q and E is noted by adding this symbol to the polymer code in place of the Q or E.  The 
                    '   process adds a carbonyl and removes a one or two-carbon unit from the Q or E (loss of water).  
                    If chkPyroGlutamate.Checked Then    ' If checked, this converts E to pyroglutamic acid in the sequence when string is submitted to the Peptide Polymer
                        If strPrevious = "&" Or intCount = 0 Then           'Pyroglutamic acid can only appear at the N-terminus
                            strSourceString = strSourceString & "^"
                            strPrevious = ""
                            intPyroCounter = intPyroCounter + 1
                        Else
                            strSourceString = strSourceString & "E"
                            strPrevious = ""
                        End If
                    Else
                        strSourceString = strSourceString & "E"
                        strPrevious = ""
                    End If

                Case "C"                                ' Cysteine
                    strSourceString = strSourceString & "C"
                    strPrevious = ""

                Case "O"                                ' Pyrrolysine
                    strSourceString = strSourceString & "O"
                    strPrevious = ""


                ' "B" is accepted only with the user-defined mass option checked. Otherwise the
                ' whole sequence is refused.
                Case "B"                                    ' Asx
                    If chbUserDefinedMass.Checked = False Then
                        MessageBox.Show("Invalid residue code: " & strInput)
                        strSourceString = ""
                        strPrevious = ""
                        Exit Function
                    End If
                    strSourceString = strSourceString & "B"
                    strPrevious = ""

                Case "J"                                ' Xle
                    strSourceString = strSourceString & "J"
                    strPrevious = ""

                    ' &&&&&&&&& User Defined ^^^^^^^^^
                    ' The following characters are reserved for sugars, bridged linkages, polyubiquination, etc.

                Case "!"                                ' Neutral fragment (e.g. for post-translational modification, programming ions, etc.)
                    strSourceString = strSourceString & "!"
                    strPrevious = ""

                    ' NOTE THAT IF YOU ARE RUNNING WITH A COMMERCIAL VERSION OF THIS SOFTWARE, YOU ARE ONLY
                    ' USING THE UNDERLYING MASS CALCULATING COMPONENT.  THIS COMMERCIAL VERSION MAY OFFER OTHER 
                    ' USES THAT PERTAIN TO THAT VERSION. THESE OTHER USES MAY WELL USE CHARACTERS THAT ARE RESERVED FOR
                    ' THE OTHER APPLICATIONS WHICH WERE IN TURN DESIGNED FOR THEIR PURPOSES BASED UPON THE SYMBOLS
                    ' BEING AVAILABLE EMPTY AND OPEN

                Case "%"                                ' % = Succinimide
                    strSourceString = strSourceString & "%"
                    strPrevious = ""

                Case "+"                                ' + = Phosphopantetheine "arm" attached to some polymers like fatty acids, lipids, etc.
                    strSourceString = strSourceString & "+"
                    strPrevious = ""

                Case "{"                                ' Horn Shaped Nonreducing terminus, G-Cystiene or shorthand "G"
                    ' some users put the real glycine here instead of expressing it as a capital letter

                    strSourceString = strSourceString & "{"
                    strPrevious = ""

                Case "]"                                ' 2 Horns Pointing Up....
                    ' Reducing terminus and connects to membrane bound, G-Cystiene
                    strSourceString = strSourceString & "]"
                    strPrevious = ""
                    ' ********** Sugars *********
                Case "?"                                ' Triangle-Diamond Pentose sugar
                    ' Each sugar symbol is gated by its own checkbox: "?" by Glycan A, "~" by
                    ' Glycan B and ":" by Glycan C. An unchecked box refuses the sequence and
                    ' zeroes intCysCount, while the other counters keep what was counted so far.
                    If chkBox_Glycan_A.Checked = False Then
                        MessageBox.Show("Invalid residue code: " & strInput)
                        strSourceString = ""
                        SanitizeSequence.intCysCount = 0
                        strPrevious = ""
                        Exit Function
                    End If
                    strSourceString = strSourceString & "?"
                    strPrevious = ""
                Case "~"                                ' Deoxy-Hexose Square
                    If chkBox_Glycan_B.Checked = False Then
                        MessageBox.Show("Invalid residue code: " & strInput)
                        strSourceString = ""
                        SanitizeSequence.intCysCount = 0
                        strPrevious = ""
                        Exit Function
                    End If
                    strSourceString = strSourceString & "~"
                    strPrevious = ""
                Case ":"                                ' Hexose Circle

                    If chkBox_Glycan_C.Checked = False Then
                        MessageBox.Show("Invalid residue code: " & strInput)
                        strSourceString = ""
                        SanitizeSequence.intCysCount = 0
                        strPrevious = ""
                        Exit Function
                    End If
                    strSourceString = strSourceString & ":"
                    strPrevious = ""
                Case vbNewLine                      ' Carriage return
                    If blnKeepCR = False Then
                        strSourceString = strSourceString & " " 'single white space
                        strPrevious = "&"
                    End If

                Case "["                                ' Left side bracket (delineating sugar group within a sequence)
                    strSourceString = strSourceString & "["
                    strPrevious = ""

                Case "<"                                ' Left side Angle bracket (delineating sugar group within a sequence)
                    strSourceString = strSourceString & "<"
                    strPrevious = ""

                Case "/"                                ' Slash divider between rearranged sequence and variably linked modified end cap, programmed ions and parent ions in peaks file
                    strSourceString = strSourceString & "/"
                    strPrevious = ""

                Case "}"                                ' Right side bracket (delineating sugar group within a sequence)
                    strSourceString = strSourceString & "}"
                    strPrevious = ""

                Case "("                                ' Left parenthesis (delineating rearranged amino acid segment or to define a concept or insertion of color-forming dye for gels on peaks files)
                    strSourceString = strSourceString & "("
                    strPrevious = ""

                Case ")"                                ' Right parenthesis (delineating rearranged amino acid segment or to define a concept or insertion of color-forming dye for gels on peaks files)
                    strSourceString = strSourceString & ")"
                    strPrevious = ""

                ' The symbols from here on are reserved for other notations and are not accepted
                ' as sequence input. Each one shows the error and clears the string built so far.
                Case "`"                                ' Inverse apostrophe delineates the isoform used for an atom when labeling with heavy isotopes
                    strSourceString = ""
                    MessageBox.Show("Check for invalid residue code in sequence:   " & vbNewLine & vbTab & vbTab & strInput, "Error:  Unknown residue code.", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    strPrevious = ""
                    Exit Function

                Case "|"                                ' Vertical divider to mark isotope used for labeling between for variety
                    strSourceString = ""
                    SanitizeSequence.intCysCount = 0
                    MessageBox.Show("Check for invalid residue code in sequence:   " & vbNewLine & vbTab & vbTab & strInput, "Error:  Unknown residue code.", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    strPrevious = ""
                    Exit Function

                Case "+"                                ' Plus sign between applicable symbols when whole crosslink formula is desired
                    strSourceString = ""
                    SanitizeSequence.intCysCount = 0
                    MessageBox.Show("Check for invalid residue code in sequence:   " & vbNewLine & vbTab & vbTab & strInput, "Error:  Unknown residue code.", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    strPrevious = ""
                    Exit Function

                Case "-"                                ' Minus sign to delineate protein termini and to show deamidation conversion reaction in protein sequence
                    strSourceString = ""
                    SanitizeSequence.intCysCount = 0
                    MessageBox.Show("Check for invalid residue code in sequence:   " & vbNewLine & vbTab & vbTab & strInput, "Error:  Unknown residue code.", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    strPrevious = ""
                    Exit Function

                Case ","                                ' comma to delineate protein termini and fill space in peak file with the word 'and'
                    strSourceString = ""
                    SanitizeSequence.intCysCount = 0
                    strPrevious = ""
                    MessageBox.Show("Check for invalid residue code in sequence:   " & vbNewLine & vbTab & vbTab & strInput, "Error:  Unknown residue code.", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Function

                Case "."                                ' period can substitute for a dash and translated as a dash
                    strSourceString = ""
                    SanitizeSequence.intCysCount = 0
                    MessageBox.Show("Check for invalid residue code in sequence:   " & vbNewLine & vbTab & vbTab & strInput, "Error:  Unknown residue code.", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    strPrevious = ""
                    Exit Function

                Case ";"                                ' to separate different modifications in a peak file (translates as a comma)
                    strSourceString = ""
                    SanitizeSequence.intCysCount = 0
                    MessageBox.Show("Check for invalid residue code in sequence:   " & vbNewLine & vbTab & vbTab & strInput, "Error:  Unknown residue code.", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    strPrevious = ""
                    Exit Function

                Case Chr(34)                               ' to delineate the beginning and end of a sequence motif result in a single modification to survey to find out where it is (But not input in this program - just for results purposes)
                    strSourceString = ""
                    SanitizeSequence.intCysCount = 0
                    MessageBox.Show("Check for invalid residue code in sequence:   " & vbNewLine & vbTab & vbTab & strInput, "Error:  Unknown residue code.", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    strPrevious = ""
                    Exit Function

                Case "_"                                ' Underline under an element symbol is used as the treatment agent
                    strSourceString = ""
                    SanitizeSequence.intCysCount = 0
                    MessageBox.Show("Check for invalid residue code in sequence:   " & vbNewLine & vbTab & vbTab & strInput, "Error:  Unknown residue code.", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    strPrevious = ""
                    Exit Function

                Case "="                                    ' Equals sign separates the treatment output from the treatment product in PTMs syntax
                    strSourceString = ""
                    SanitizeSequence.intCysCount = 0
                    MessageBox.Show("Check for invalid residue code in sequence:   " & vbNewLine & vbTab & vbTab & strInput, "Error:  Unknown residue code.", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    strPrevious = ""
                    Exit Function

            End Select


        Next

        ' The following checkes whether or not residues E or Q are pyroglutamic acid or just glutamic acid
        ' If it is Q or E that is selected and the pyroglutamate option has been selected, 
        If chkPyroGlutamate.Checked = True Then
            ' When the option is checked, at least one chain must start with Q, E or "^".
            ' Otherwise the sequence is refused even though every residue was valid. Example:
            ' "AQE" with the option on shows this message and returns an empty txtSStext.
            If intPyroCounter = 0 Then
                MessageBox.Show("There are no Q or E at N-terminal position.  Deselect pyroglutamation option.", "Option not relevant")
                Exit Function
            End If
        End If

        ' This is reached only when no check above exited the function. Empty input with the
        ' pyroglutamate option off also arrives here and leaves txtSStext empty.
        SanitizeSequence.txtSStext = strSourceString
        strPrevious = ""
        intPyroCounter = 0


    End Function

#End Region

End Class
