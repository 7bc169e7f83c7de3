' Handles the conversion form's button, list and link events: it checks the chosen source and
' target fonts, styles the source and target boxes to match, and then hands off to the conversion
' routines. The lookup links take the word selected in txtTarget, query OleDb tables through the
' shared cn1, cmd1 and rd1 objects, and write the result to txtUtilities. The spell check link
' marks unknown words in txtTarget with << and >>. SpelltoMemory then turns those markers into red
' text in rtfTarget and copies it to the clipboard, so SpellCheck must write the markers before
' SpelltoMemory runs. The timing values tStart and tEnd and the flag bStart are shared with the
' rest of the class.
Partial Public Class frmConvertion
    Inherits System.Windows.Forms.Form

#Region " Declarations "

#End Region ' Declarations

#Region "Functions"
    ''' <summary>
    ''' Clears the clipboard before ResetAll, so rich text left there by an earlier spell check is
    ''' not kept after the reset.
    ''' </summary>
    Private Sub bReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bReset.Click

        Clipboard.Clear()

        ResetAll()

    End Sub

    ''' <summary>
    ''' Only empties the clipboard; Convertion_Click calls it after the fonts are applied and before
    ''' the data is loaded.
    ''' </summary>
    Private Sub ClearMemory()

        Clipboard.Clear()

    End Sub

    ''' <summary>
    ''' Validates the pair of font names in a fixed order and stops at the first failure, so only
    ''' one message shows per click. On success it records the start time, applies both fonts and
    ''' runs the load and conversion steps in sequence.
    ''' </summary>
    Private Sub Convertion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Convertion.Click

        ' Both times are blanked before validation, so a rejected click leaves no earlier timing
        ' behind.
        tStart = ""
        tEnd = ""

        If cFrom.Text = "" Or cTo.Text = "" Then
            MsgBox("Source/Target Font Name can't be empty", MsgBoxStyle.Information, "Lotus Type Works")
            Exit Sub
        End If

        If cFrom.Text = cTo.Text Then
            MsgBox("Source Font and Target Font Name can't be Same", MsgBoxStyle.Information, "Lotus Type Works")
            Exit Sub
        End If

        ' Urdu/ShahMukhi output is allowed only from a Unicode source; every other source is
        ' rejected here before any work starts.
        If cFrom.Text <> "Unicode" And cTo.Text = "Urdu/ShahMukhi" Then
            MsgBox("Urdu/ShahMukhi Convertion is only available with Unicode Font", MsgBoxStyle.Exclamation, "Lotus Type Works")
            Exit Sub
        End If

        ' TimeOfDay.ToString gives hh:mm:ss followed by fractional seconds, so the first 8
        ' characters keep hours, minutes and seconds; for example 14:05:09.1234567 becomes
        ' 14:05:09.
        tStart = Microsoft.VisualBasic.Left(Now.TimeOfDay.ToString, 8)

        bStart = False

        ShowBusy()

        ' Fonts are reapplied from the current list and size values, so the boxes match what is
        ' about to be converted.
        FontStart()
        FontEnd()

        ClearMemory()

        LoadGeneralData()
        GeneralConvertion()

        ShowEndMsg()

    End Sub

    ''' <summary>
    ''' Either list changing restyles both boxes; FontStart and FontEnd each read only their own
    ''' list and size box.
    ''' </summary>
    Private Sub cFrom_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cFrom.SelectedIndexChanged

        FontStart()
        FontEnd()

    End Sub

    Private Sub cTo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cTo.SelectedIndexChanged

        FontStart()
        FontEnd()

    End Sub

    ''' <summary>
    ''' Styles the source box from cFrom and cFromSZ; a name that is not in the list leaves the
    ''' current font unchanged.
    ''' </summary>
    Private Sub FontStart()

        Dim fontSize As Single

        ' Val returns 0 for text with no leading number, and the Font constructor throws for a
        ' size of 0, so cFromSZ needs a positive number before a listed font is chosen.
        fontSize = Val(cFromSZ.Text)
        Select Case cFrom.Text
            Case "AnmolLipi"
                txtsrc.Font = New Font(cFrom.Text, fontSize, FontStyle.Regular)
            Case "Asees"
                txtsrc.Font = New Font(cFrom.Text, fontSize, FontStyle.Regular)
            Case "DRChatrikWeb"
                txtsrc.Font = New Font(cFrom.Text, fontSize, FontStyle.Bold)
            Case "GurbaniAkhar"
                txtsrc.Font = New Font(cFrom.Text, fontSize, FontStyle.Regular)
            Case "GuruGranthLipi"
                txtsrc.Font = New Font(cFrom.Text, fontSize, FontStyle.Regular)
            Case "Satluj"
                txtsrc.Font = New Font(cFrom.Text, fontSize, FontStyle.Regular)
            ' The Unicode choice is shown in the Akaash face; every other case uses the list text
            ' itself as the font family, with DRChatrikWeb drawn bold.
            Case "Unicode"
                txtsrc.Font = New Font("Akaash", fontSize, FontStyle.Regular)
        End Select

    End Sub

    ''' <summary>
    ''' Styles both target boxes, plain and rich, the same way, so switching between them does not
    ''' change how the text looks. Right-to-left is turned on only for Urdu/ShahMukhi and turned off
    ''' for each other listed name; an unlisted name changes nothing.
    ''' </summary>
    Private Sub FontEnd()

        Dim fontSize As Single

        fontSize = Val(cToSZ.Text)
        Select Case cTo.Text
            Case "AnmolLipi"
                txtTarget.Font = New Font(cTo.Text, fontSize, FontStyle.Regular)
                rtfTarget.Font = New Font(cTo.Text, fontSize, FontStyle.Regular)
                txtTarget.RightToLeft = Windows.Forms.RightToLeft.No
                rtfTarget.RightToLeft = Windows.Forms.RightToLeft.No
            Case "Asees"
                txtTarget.Font = New Font(cTo.Text, fontSize, FontStyle.Regular)
                rtfTarget.Font = New Font(cTo.Text, fontSize, FontStyle.Regular)
                txtTarget.RightToLeft = Windows.Forms.RightToLeft.No
                rtfTarget.RightToLeft = Windows.Forms.RightToLeft.No
            Case "DRChatrikWeb"
                txtTarget.Font = New Font(cTo.Text, fontSize, FontStyle.Bold)
                rtfTarget.Font = New Font(cTo.Text, fontSize, FontStyle.Bold)
                txtTarget.RightToLeft = Windows.Forms.RightToLeft.No
                rtfTarget.RightToLeft = Windows.Forms.RightToLeft.No
            Case "GurbaniAkhar"
                txtTarget.Font = New Font(cTo.Text, fontSize, FontStyle.Regular)
                rtfTarget.Font = New Font(cTo.Text, fontSize, FontStyle.Regular)
                txtTarget.RightToLeft = Windows.Forms.RightToLeft.No
                rtfTarget.RightToLeft = Windows.Forms.RightToLeft.No
            Case "GuruGranthLipi"
                txtTarget.Font = New Font(cTo.Text, fontSize, FontStyle.Regular)
                rtfTarget.Font = New Font(cTo.Text, fontSize, FontStyle.Regular)
                txtTarget.RightToLeft = Windows.Forms.RightToLeft.No
                rtfTarget.RightToLeft = Windows.Forms.RightToLeft.No
            Case "Satluj"
                txtTarget.Font = New Font(cTo.Text, fontSize, FontStyle.Regular)
                rtfTarget.Font = New Font(cTo.Text, fontSize, FontStyle.Regular)
                txtTarget.RightToLeft = Windows.Forms.RightToLeft.No
                rtfTarget.RightToLeft = Windows.Forms.RightToLeft.No
            Case "Unicode"
                txtTarget.Font = New Font("Akaash", fontSize, FontStyle.Regular)
                rtfTarget.Font = New Font("Akaash", fontSize, FontStyle.Regular)
                txtTarget.RightToLeft = Windows.Forms.RightToLeft.No
                rtfTarget.RightToLeft = Windows.Forms.RightToLeft.No
            Case "Urdu/ShahMukhi"
                txtTarget.Font = New Font("Alvi Nastaleeq v1.0.0", fontSize, FontStyle.Regular)
                rtfTarget.Font = New Font("Alvi Nastaleeq v1.0.0", fontSize, FontStyle.Regular)
                txtTarget.RightToLeft = Windows.Forms.RightToLeft.Yes
                rtfTarget.RightToLeft = Windows.Forms.RightToLeft.Yes
        End Select


    End Sub

    ''' <summary>
    ''' Asks separately whether to empty the source and the target, so either one can be kept. It
    ''' then returns to the plain target box and reapplies both fonts.
    ''' </summary>
    Private Sub ResetAll()

        ' chkRTF is unchecked here and rtfTarget is hidden below; together these let SpellCheck
        ' accept the target again.
        chkRTF.Checked = False

        If MsgBox("Empty Source Text Box", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Lotus Type Works") = MsgBoxResult.Yes Then txtsrc.Text = ""

        If MsgBox("Empty Target Text Box", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Lotus Type Works") = MsgBoxResult.Yes Then
            txtTarget.Text = ""
            rtfTarget.Text = ""
        End If

        txtTarget.Visible = True
        ' FontEnd runs after this line, so an Urdu/ShahMukhi target gets right-to-left back; the
        ' order of these lines matters.
        txtTarget.RightToLeft = Windows.Forms.RightToLeft.No

        rtfTarget.Visible = False

        FontStart()

        FontEnd()

        bStart = False

        txtsrc.Focus()


    End Sub


#End Region ' Functions


#Region "Wordpad Convertion"



    ''' <summary>
    ''' Looks up the trimmed selection of txtTarget in one of four OleDb tables chosen by sSource,
    ''' then writes the word and its result into txtUtilities. When a word is not found, the lookup
    ''' is retried with the last character dropped, so the word shown may be a shortened form of the
    ''' selection.
    ''' </summary>
    Private Sub MemoryConvertion(ByVal sSource As String)

        Dim sStartText As String

        Dim sText As String = ""
        Dim lID As Long

        ' Only the selected text is used; with nothing selected, the trim check below ends the
        ' method without querying.
        sStartText = Microsoft.VisualBasic.LTrim(Microsoft.VisualBasic.RTrim(txtTarget.SelectedText))

        ' make a backup
        Dim backup As String
        ' backup holds the trimmed selection and loses one character per failed lookup; it is also
        ' the word shown with the result.
        backup = sStartText

        sStartText = Microsoft.VisualBasic.LTrim(Microsoft.VisualBasic.RTrim(sStartText.Trim))

        If sStartText.Trim = "" Then Exit Sub

        Select Case sSource
            Case "TH"

                ' For a selection abcd the loop tries abcd, then abc, then ab. When a 2-character
                ' backup still has no match, the Length > 2 test fails and the message ends the
                ' method.
                While True
                    If cn1.State = ConnectionState.Closed Then cn1.Open()
                    ' The LIKE pattern %,word,% matches rows whose column a holds the word between
                    ' two commas, so a is a comma-separated list.
                    cmd1 = New OleDb.OleDbCommand("select id, a from p2p2 where a like ? ORDER BY ID", cn1)
                    cmd1.Parameters.AddWithValue("@a", "%," & sStartText & ",%")
                    rd1 = cmd1.ExecuteReader()
                    If rd1.HasRows = True Then

                        rd1.Read()

                        ' The result is that same list: Mid from 2 drops the leading character and
                        ' each comma becomes a line break, so ,x,y, gives x and y on separate
                        ' lines followed by a trailing break.
                        sText = Microsoft.VisualBasic.LTrim(Microsoft.VisualBasic.Mid(rd1(1).ToString.Trim, 2))
                        sText = sText.Replace(",", vbCrLf)

                        If sText.Trim <> "" Then
                            Exit While
                        Else
                            MsgBox("ਇਹ ਸ਼ਬਦ ਉਪਲਬਧ ਨਹੀ ਹੈ।")
                            Exit Sub
                        End If
                    Else
                        If backup.Length > 2 Then
                            backup = Microsoft.VisualBasic.Mid(backup, 1, backup.Length - 1)
                            sStartText = backup
                        Else
                            MsgBox("ਇਹ ਸ਼ਬਦ ਉਪਲਬਧ ਨਹੀ ਹੈ।")
                            Exit Sub
                        End If
                    End If
                End While

                txtUtilities.Text = backup & " :- " & vbCrLf & sText

                ' The selection is cleared and the caret is set at position 1 before focus moves
                ' to txtUtilities.
                txtUtilities.SelectionLength = 0
                txtUtilities.SelectionStart = 1

                txtUtilities.Focus()

            Case "E2P"

                While True
                    If cn1.State = ConnectionState.Closed Then cn1.Open()

                    ' Each pass encodes the upper-cased text, and a retry resets sStartText to the
                    ' plain shortened backup, so the word is never encoded twice.
                    sStartText = eCodeX(UCase(sStartText))

                    ' Unlike the TH case, this is an exact match on the encoded value; the result
                    ' is columns b and c, decoded with PassKey and placed on two lines.
                    cmd1 = New OleDb.OleDbCommand("select id, a, b, c from de2p where a = ? ORDER BY ID", cn1)
                    cmd1.Parameters.AddWithValue("@a", sStartText)
                    rd1 = cmd1.ExecuteReader()
                    If rd1.HasRows = True Then

                        rd1.Read()

                        sText = dCodeVB(rd1(2).ToString.Trim, PassKey) & vbCrLf & dCodeVB(rd1(3).ToString.Trim, PassKey)
                        If sText.Trim <> "" Then
                            Exit While
                        Else
                            MsgBox("ਇਹ ਸ਼ਬਦ ਉਪਲਬਧ ਨਹੀ ਹੈ।")
                            Exit Sub
                        End If
                    Else
                        If backup.Length > 2 Then
                            backup = Microsoft.VisualBasic.Mid(backup, 1, backup.Length - 1)
                            sStartText = backup
                        Else
                            MsgBox("ਇਹ ਸ਼ਬਦ ਉਪਲਬਧ ਨਹੀ ਹੈ।")
                            Exit Sub
                        End If
                    End If
                End While

                txtUtilities.Text = backup & " :- " & vbCrLf & sText

                txtUtilities.SelectionLength = 0
                txtUtilities.SelectionStart = 1

                txtUtilities.Focus()
            Case "P2E"
                While True
                    If cn1.State = ConnectionState.Closed Then cn1.Open()

                    ' This is an exact match on column a with the plain word, and only column b is
                    ' decoded for the result.
                    cmd1 = New OleDb.OleDbCommand("select id, a, b from dp2e where a = ? ORDER BY ID", cn1)
                    cmd1.Parameters.AddWithValue("@a", sStartText)
                    rd1 = cmd1.ExecuteReader()
                    If rd1.HasRows = True Then

                        rd1.Read()

                        sText = dCodeVB(rd1(2).ToString.Trim, PassKey)
                        lID = Val(rd1(0).ToString.Trim)

                        If sText.Trim <> "" Then
                            Exit While
                        Else
                            MsgBox("ਇਹ ਸ਼ਬਦ ਉਪਲਬਧ ਨਹੀ ਹੈ।")
                            Exit Sub
                        End If
                    Else
                        If backup.Length > 2 Then
                            backup = Microsoft.VisualBasic.Mid(backup, 1, backup.Length - 1)
                            sStartText = backup
                        Else
                            MsgBox("ਇਹ ਸ਼ਬਦ ਉਪਲਬਧ ਨਹੀ ਹੈ।")
                            Exit Sub
                        End If
                    End If
                End While

                ' Each ☬ in the decoded text becomes a blank-line break in txtUtilities.
                txtUtilities.Text = backup & " :- " & vbCrLf & sText.Replace("☬", vbCrLf & vbCrLf)

                txtUtilities.SelectionLength = 0
                txtUtilities.SelectionStart = 1

                txtUtilities.Focus()

            ' In this case the prefix retry happens only when the matched row has an empty b; a
            ' word with no row at all ends at once with the message.
            Case "PD"

                While True
                    If cn1.State = ConnectionState.Closed Then cn1.Open()

                    cmd1 = New OleDb.OleDbCommand("select id, a, b from dp2p where a = ? ORDER BY ID", cn1)
                    cmd1.Parameters.AddWithValue("@a", sStartText)
                    rd1 = cmd1.ExecuteReader()
                    If rd1.HasRows = True Then

                        rd1.Read()

                        sText = rd1(2).ToString.Trim
                        lID = Val(rd1(0).ToString.Trim)

                        If sText.Trim <> "" Then
                            ' Get Next Text

                            cmd1 = New OleDb.OleDbCommand("select top 1 b from dp2p where b <> ' ' and id >= " & lID & " ORDER BY ID", cn1)
                            rd1 = cmd1.ExecuteReader()
                            If rd1.HasRows = True Then

                                rd1.Read()

                                ' Only this value is decoded with PassKey; the first read above
                                ' was used just to test whether b was empty.
                                sText = dCodeVB(rd1(0).ToString.Trim, PassKey)
                                If sText.Trim = "" Then
                                    MsgBox("ਇਹ ਸ਼ਬਦ ਉਪਲਬਧ ਨਹੀ ਹੈ।")
                                    Exit Sub
                                End If
                            End If
                            Exit While
                        Else
                            If backup.Length > 2 Then
                                backup = Microsoft.VisualBasic.Mid(backup, 1, backup.Length - 1)
                                sStartText = backup
                            Else
                                MsgBox("ਇਹ ਸ਼ਬਦ ਉਪਲਬਧ ਨਹੀ ਹੈ।")
                                Exit Sub
                            End If
                        End If
                    Else
                        MsgBox("ਇਹ ਸ਼ਬਦ ਉਪਲਬਧ ਨਹੀ ਹੈ।")
                        Exit Sub
                    End If
                End While

                txtUtilities.Text = backup & " :- " & vbCrLf & sText.Replace("☬", vbCrLf & vbCrLf)

                txtUtilities.SelectionLength = 0
                txtUtilities.SelectionStart = 1

                txtUtilities.Focus()

        End Select


    End Sub

#End Region ' Convertion

    Private Sub L1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles L1.LinkClicked

        SpellCheck()

    End Sub

    ''' <summary>
    ''' Marks each word of txtTarget that is not found in sText by wrapping it as
    ''' &lt;&lt;word&gt;&gt;, then hands off to SpelltoMemory for colouring and copying. It works
    ''' only on the plain Unicode target box, which the two checks enforce.
    ''' </summary>
    Private Sub SpellCheck()

        If cTo.Text <> "Unicode" Then
            MsgBox("Please select Unicode font in Target List for Spell Check", MsgBoxStyle.Information)
            Exit Sub
        End If

        If chkRTF.Checked = True Or rtfTarget.Visible = True Then
            MsgBox("Spell Check is not applicable to rtf Texbox, reset and Try again")
            Exit Sub
        End If

        Try

            ' The cursor is reset in both Catch and Finally, so it returns to normal whether or
            ' not a step throws.
            Me.UseWaitCursor = True
            Me.Cursor = Cursors.WaitCursor

            tStart = ""
            tEnd = ""
            tStart = Microsoft.VisualBasic.Left(Now.TimeOfDay.ToString, 8)

            Dim sNewText As String
            Dim sTempText As String
            Dim sDoneText As String

            Dim arrWords() As String
            Dim lngStart, lngEnd As Long

            sDoneText = ""
            sTempText = ""

            ' Markers from an earlier run are removed first, so words are not wrapped twice and
            ' SpelltoMemory finds only this run's pairs.
            txtTarget.Text = txtTarget.Text.Replace("<<", " ")
            txtTarget.Text = txtTarget.Text.Replace(">>", " ")


            sTempText = txtTarget.Text

            ' Gurmukhi and ASCII digits and the danda marks are deleted outright, while the
            ' punctuation below becomes spaces, so a word next to punctuation still splits off.
            sTempText = sTempText.Replace("੧", "")
            sTempText = sTempText.Replace("੨", "")
            sTempText = sTempText.Replace("੩", "")
            sTempText = sTempText.Replace("੪", "")
            sTempText = sTempText.Replace("੫", "")
            sTempText = sTempText.Replace("੬", "")
            sTempText = sTempText.Replace("੭", "")
            sTempText = sTempText.Replace("੮", "")
            sTempText = sTempText.Replace("੯", "")
            sTempText = sTempText.Replace("੦", "")
            sTempText = sTempText.Replace("॥", "")
            sTempText = sTempText.Replace("।", "")

            sTempText = sTempText.Replace("1", "")
            sTempText = sTempText.Replace("2", "")
            sTempText = sTempText.Replace("3", "")
            sTempText = sTempText.Replace("4", "")
            sTempText = sTempText.Replace("5", "")
            sTempText = sTempText.Replace("6", "")
            sTempText = sTempText.Replace("7", "")
            sTempText = sTempText.Replace("8", "")
            sTempText = sTempText.Replace("9", "")
            sTempText = sTempText.Replace("0", "")

            sTempText = sTempText.Replace(".", " ")
            sTempText = sTempText.Replace("!", " ")
            sTempText = sTempText.Replace(",", " ")
            sTempText = sTempText.Replace("<", " ")
            sTempText = sTempText.Replace(">", " ")
            sTempText = sTempText.Replace("(", " ")
            sTempText = sTempText.Replace(")", " ")
            sTempText = sTempText.Replace("[", " ")
            sTempText = sTempText.Replace("]", " ")
            sTempText = sTempText.Replace("{", " ")
            sTempText = sTempText.Replace("}", " ")
            sTempText = sTempText.Replace("'", " ")
            sTempText = sTempText.Replace("-", " ")
            sTempText = sTempText.Replace("=", " ")
            sTempText = sTempText.Replace("+", " ")
            sTempText = sTempText.Replace("/", " ")
            sTempText = sTempText.Replace("\", " ")
            sTempText = sTempText.Replace("`", " ")
            sTempText = sTempText.Replace("~", " ")
            sTempText = sTempText.Replace(";", " ")
            sTempText = sTempText.Replace(":", " ")
            sTempText = sTempText.Replace("|", " ")
            sTempText = sTempText.Replace("’", " ")
            sTempText = sTempText.Replace("‘", " ")
            sTempText = sTempText.Replace("""", "")

            ' Padding line breaks with spaces lets the first and last word of each line be split
            ' off and matched with a space on each side.
            sTempText = sTempText.Replace(vbCrLf, " " & vbCrLf & " ")

            ' Space runs are collapsed by fixed passes: six spaces become three after the first
            ' 4-to-1 pass and one after the 3-to-1 pass. Any empty entries left after Split are
            ' skipped in the loop.
            sTempText = sTempText.Replace("    ", " ")
            sTempText = sTempText.Replace("    ", " ")
            sTempText = sTempText.Replace("   ", " ")
            sTempText = sTempText.Replace("   ", " ")
            sTempText = sTempText.Replace("  ", " ")
            sTempText = sTempText.Replace("  ", " ")


            arrWords = sTempText.Split(" "c)
            lngStart = LBound(arrWords)
            lngEnd = UBound(arrWords)


            ' Markers are applied to the original text, not the stripped copy, so punctuation and
            ' digits remain in the output.
            sNewText = txtTarget.Text


            For i As Integer = lngStart To lngEnd
                ' sDoneText records each word checked so far, so a repeated word is tested and
                ' wrapped only once; Replace already wraps all its occurrences.
                If sDoneText.Contains(" " & arrWords(i) & " ") = True Or arrWords(i).Trim = "" Then
                Else
                    ' A word counts as known when sText contains it with a space on each side;
                    ' otherwise each space-bounded occurrence in sNewText becomes " <<word>> ".
                    If sText.Contains(" " & LTrim(Microsoft.VisualBasic.RTrim(arrWords(i))) & " ") = True Then
                    Else
                        sNewText = sNewText.Replace(" " & LTrim(Microsoft.VisualBasic.RTrim(arrWords(i))) & " ", " <<" & LTrim(Microsoft.VisualBasic.RTrim(arrWords(i))) & ">> ")
                    End If
                    sDoneText = sDoneText & " " & arrWords(i) & " "
                End If
            Next

            txtTarget.Text = sNewText


            txtTarget.Focus()


            ' SpelltoMemory reads the markers just written to txtTarget, so it must follow the
            ' assignment above.
            SpelltoMemory()

            ShowBusyR()

            bStart = False

            tEnd = Microsoft.VisualBasic.Left(Now.TimeOfDay.ToString, 8)

            MsgBox("Spell Check Process Completed and copied to memory" & vbCrLf & vbCrLf & "Please paste copied data to any MS Word/Wordpad to view actual result", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Lotus Type Works")

        Catch ex As Exception
            Me.UseWaitCursor = False
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        Finally
            Me.UseWaitCursor = False
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Moves the rich box's text into the plain box and shows the plain box instead; only text is
    ''' copied, so colours from SpelltoMemory are dropped.
    ''' </summary>
    Private Sub SetTargetBox()

        txtTarget.Text = rtfTarget.Text
        txtTarget.Visible = True

        rtfTarget.Visible = False

    End Sub

    ''' <summary>
    ''' Each of the four lookup links passes one of the codes that MemoryConvertion selects on.
    ''' </summary>
    Private Sub L2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles L2.LinkClicked

        MemoryConvertion("TH")

    End Sub

    Private Sub L3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles L3.LinkClicked

        MemoryConvertion("E2P")

    End Sub

    Private Sub L4_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles L4.LinkClicked

        MemoryConvertion("P2E")

    End Sub

    Private Sub L5_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles L5.LinkClicked

        MemoryConvertion("PD")

    End Sub

    Private Sub chkRTF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRTF.CheckedChanged

    End Sub

    ''' <summary>
    ''' Rebuilds the marked text in rtfTarget, replaces each &lt;&lt;word&gt;&gt; with the word
    ''' coloured red, and copies the whole rich text to the clipboard.
    ''' </summary>
    Private Sub SpelltoMemory()

        Try

            Me.UseWaitCursor = True
            Me.Cursor = Cursors.WaitCursor


            rtfTarget.Text = txtTarget.Text

            Dim lngStart As Integer = 0
            Dim lngEnd As Integer = 0
            Dim iLen As Integer = 0
            Dim lngPos As Integer = 1

            Dim rtfText As String = ""

            ' Find positions are zero-based. SpellCheck always puts a space before <<, so its
            ' markers are found at position 1 or later, and a result of 0 or -1 ends the loop.
            While lngPos > 0
                lngPos = rtfTarget.Find("<<", lngStart, rtfTarget.TextLength, RichTextBoxFinds.NoHighlight)
                If lngPos <= 0 Then
                    Exit While
                Else
                    lngStart = lngPos
                    lngPos = rtfTarget.Find(">>", lngStart, rtfTarget.TextLength, RichTextBoxFinds.NoHighlight)
                    lngEnd = lngPos
                    rtfTarget.SelectionStart = lngStart
                    ' For example, a marker <<ab>> at lngStart 5 gives lngEnd 9; the length 9 - 5
                    ' + 2 = 6 spans the whole marker, which is then replaced by ab.
                    rtfTarget.SelectionLength = lngEnd - lngStart + 2
                    rtfText = rtfTarget.SelectedText
                    rtfText = rtfText.Replace("<<", "")
                    rtfText = rtfText.Replace(">>", "")
                    rtfTarget.SelectionStart = lngStart
                    rtfTarget.SelectionLength = lngEnd - lngStart + 2
                    rtfTarget.SelectedText = rtfText
                    rtfTarget.SelectionStart = lngStart
                    ' Once the four marker characters are gone, the length 9 - 5 - 2 = 2 selects
                    ' just ab at 5 to colour it. The next search starts at 5 + 2 = 7, right after
                    ' the word.
                    rtfTarget.SelectionLength = lngEnd - lngStart - 2
                    rtfTarget.SelectionColor = Color.Red
                    lngStart = lngStart + (lngEnd - lngStart - 2)
                End If
            End While

            rtfTarget.Refresh()

            ' Copying the full selection puts the rich text, with its red words, on the clipboard,
            ' which is why the completion message asks for pasting into a word processor.
            rtfTarget.SelectAll()
            rtfTarget.Copy()


        Catch ex As Exception
            Me.UseWaitCursor = False
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        Finally
            Me.UseWaitCursor = False
            Me.Cursor = Cursors.Default
        End Try

    End Sub

End Class
