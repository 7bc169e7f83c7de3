Imports Microsoft.VisualBasic
Imports System
Imports System.Data
Imports System.Data.OleDb
Imports System.Security.Cryptography

Partial Public Class frmConvertion
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The conversion runs in two stages on a copy of txtsrc. First, every token that matches
    ''' column F1 of the URDU table in dsURDU is swapped whole for that row's third column. Second,
    ''' the Gurmukhi characters left over are mapped one by one through a long chain of Replace
    ''' calls. Each call works on the output of the one before it, so the order of the calls decides
    ''' the result. Only txtTarget receives the output.
    ''' </summary>
    Private Sub UrduConvtion()
        Try
            Me.UseWaitCursor = True
            Me.Cursor = Cursors.WaitCursor
            tStart = ""
            tEnd = ""
            tStart = Strings.Left(Now.TimeOfDay.ToString, 8)

            Dim lngStart As Long
            Dim lngEnd As Long
            Dim updSrc As String
            Dim sDoneText As String
            Dim arrWords() As String

            sDoneText = ""
            updSrc = ""
            updSrc = txtsrc.Text

            ' Each pass turns a run of spaces into one space, but a very long run can survive
            ' every pass. Split then yields empty tokens, which the loop skips.
            updSrc = updSrc.Replace("    ", " ")
            updSrc = updSrc.Replace("    ", " ")
            updSrc = updSrc.Replace("   ", " ")
            updSrc = updSrc.Replace("   ", " ")
            updSrc = updSrc.Replace("  ", " ")
            updSrc = updSrc.Replace("  ", " ")

            ' Padding the full stop makes it a token of its own. The word before it can then match
            ' the table exactly.
            updSrc = updSrc.Replace(".", " . ")

            ' Unlike SpellCheck, which deletes digits, this keeps Gurmukhi digits and gives each
            ' one spaces on both sides, so it stays in the output as its own token.
            updSrc = updSrc.Replace("੧", " ੧ ")
            updSrc = updSrc.Replace("੨", " ੨ ")
            updSrc = updSrc.Replace("੩", " ੩ ")
            updSrc = updSrc.Replace("੪", " ੪ ")
            updSrc = updSrc.Replace("੫", " ੫ ")
            updSrc = updSrc.Replace("੬", " ੬ ")
            updSrc = updSrc.Replace("੭", " ੭ ")
            updSrc = updSrc.Replace("੮", " ੮ ")
            updSrc = updSrc.Replace("੯", " ੯ ")
            updSrc = updSrc.Replace("੦", " ੦ ")

            ' Every ASCII digit is padded on its own, so a number splits into single-digit tokens.
            ' For example, "10" becomes " 1  0 ", which gives the tokens "1" and "0" with an empty
            ' token between them.
            updSrc = updSrc.Replace("1", " 1 ")
            updSrc = updSrc.Replace("2", " 2 ")
            updSrc = updSrc.Replace("3", " 3 ")
            updSrc = updSrc.Replace("4", " 4 ")
            updSrc = updSrc.Replace("5", " 5 ")
            updSrc = updSrc.Replace("6", " 6 ")
            updSrc = updSrc.Replace("7", " 7 ")
            updSrc = updSrc.Replace("8", " 8 ")
            updSrc = updSrc.Replace("9", " 9 ")
            updSrc = updSrc.Replace("0", " 0 ")

            ' Each symbol is surrounded by spaces so it separates from the word beside it. The
            ' word can then be found in the table, and the symbol becomes a token of its own.
            updSrc = updSrc.Replace("!", " ! ")
            updSrc = updSrc.Replace(",", " , ")
            updSrc = updSrc.Replace("<", " < ")
            updSrc = updSrc.Replace(">", " > ")
            updSrc = updSrc.Replace("(", " ( ")
            updSrc = updSrc.Replace(")", " ) ")
            updSrc = updSrc.Replace("[", " [ ")
            updSrc = updSrc.Replace("]", " ] ")
            updSrc = updSrc.Replace("{", " { ")
            updSrc = updSrc.Replace("}", " } ")
            updSrc = updSrc.Replace("'", " ' ")
            updSrc = updSrc.Replace("-", " - ")
            updSrc = updSrc.Replace("=", " = ")
            updSrc = updSrc.Replace("+", " + ")
            updSrc = updSrc.Replace("/", " / ")
            updSrc = updSrc.Replace("\", " \ ")
            updSrc = updSrc.Replace("|", " | ")
            updSrc = updSrc.Replace("`", " ` ")
            updSrc = updSrc.Replace("~", " ~ ")
            updSrc = updSrc.Replace(";", " ; ")
            updSrc = updSrc.Replace(":", " : ")
            updSrc = updSrc.Replace("|", " | ")
            updSrc = updSrc.Replace("’", " ’ ")
            updSrc = updSrc.Replace("‘", " ‘ ")
            updSrc = updSrc.Replace("@", " @ ")
            updSrc = updSrc.Replace("%", " % ")
            updSrc = updSrc.Replace("$", " $ ")
            updSrc = updSrc.Replace("#", " # ")
            updSrc = updSrc.Replace("*", " * ")
            updSrc = updSrc.Replace("&", " & ")
            updSrc = updSrc.Replace("^", " ^ ")
            updSrc = updSrc.Replace("?", " ? ")
            updSrc = updSrc.Replace("""", " "" ")

            ' Spaces around each line break make vbCrLf a separate token. Words on either side do
            ' not carry the break into their lookup.
            updSrc = updSrc.Replace(vbCrLf, " " & vbCrLf & " ")
            ' The outer spaces give the first and last word a space on each side. The " word "
            ' pattern used in the replacement loop needs those spaces to match them.
            updSrc = " " & updSrc & " "

            ' Splitting on a single space turns two spaces in a row into an empty token. The check
            ' at the top of the loop skips such tokens.
            arrWords = updSrc.Split(New Char() {" "})
            lngStart = LBound(arrWords)
            lngEnd = UBound(arrWords)
            Dim sNewText As String
            sNewText = updSrc
            Dim iPos As Integer
            ' sDoneText lists each token already replaced, padded with spaces. A repeated word is
            ' therefore looked up only once, since the Replace calls already changed every copy of
            ' it.
            For iPos = lngStart To lngEnd Step 1
                If sDoneText.Contains(" " & arrWords(iPos) & " ") Or arrWords(iPos).Trim = "" Then
                    Continue For
                End If

                Dim dr() As DataRow
                ' DataTable.Select takes a filter expression, so a single quote in the token is
                ' doubled to keep the string literal valid. For example, the token "'" gives the
                ' filter F1 = ''''.
                dr = dsURDU.Tables("URDU").Select("F1 = '" & arrWords(iPos).Replace("'", "''") & "'")
                If dr.Length >= 1 Then
                    ' Only the first matching row is used, and its column at index 2 is the
                    ' replacement. The spaces around the token restrict the change to whole
                    ' tokens, not the same letters inside a longer word.
                    sNewText = sNewText.Replace(" " & arrWords(iPos) & " ", " " & dr.GetValue(0)(2) & " ")
                    ' A copy right after another shares its space with it: a second pass takes it.
                    sNewText = sNewText.Replace(" " & arrWords(iPos) & " ", " " & dr.GetValue(0)(2) & " ")
                    ' A token goes into sDoneText only when it matched. A token with no match is
                    ' looked up again each time it occurs.
                    sDoneText = sDoneText & " " & arrWords(iPos) & " "
                End If
            Next
            ' From here on, mapping is done character by character. Whatever the table did not
            ' replace is changed here, in the order written.
            sNewText = sNewText.Replace("ਖ਼", "خ")
            sNewText = sNewText.Replace("ਗ਼", "غ")
            sNewText = sNewText.Replace("ਜ਼", "ض")
            sNewText = sNewText.Replace("ਫ਼", "ف")

            ' Doubling every space gives each word its own space before and after it. Patterns
            ' such as " ਏ " can then match two neighbouring words in one pass. For example, " ਏ ਏ
            ' " becomes "  ਏ  ਏ  ", and both copies match.
            sNewText = sNewText.Replace(" ", "  ")

            sNewText = sNewText.Replace("ਿ", "")

            sNewText = sNewText.Replace("ੱ", "")
            sNewText = sNewText.Replace("ੱ", "")

            sNewText = sNewText.Replace("ੴ", "ੴ")
            sNewText = sNewText.Replace("ੴ", "ੴ")
            ' Each vowel letter is tried in a fixed order: as a word by itself, then at the start
            ' of a word, then at the end, then anywhere. Each form gets its own output. The bare
            ' pattern comes last so that it cannot take a case a more specific pattern was meant
            ' for.
            sNewText = sNewText.Replace(" ਆਂ ", " آں ")
            sNewText = sNewText.Replace(" ਆਂ", " آنْ")
            sNewText = sNewText.Replace("ਆਂ ", "یاں ")
            sNewText = sNewText.Replace("ਆਂ", "ینْ")

            ' A word-initial ਆ becomes آ. In the middle or at the end it becomes یا instead,
            ' because the two later calls only see what the first left behind.
            sNewText = sNewText.Replace(" ਆ", " آ")
            sNewText = sNewText.Replace("ਆ ", "یا ")
            sNewText = sNewText.Replace("ਆ", "یا")

            sNewText = sNewText.Replace(" ੲਿ ", " اِ ")
            sNewText = sNewText.Replace(" ੲਿ", " اِ")
            sNewText = sNewText.Replace("ੲਿ ", "ءِ ")
            sNewText = sNewText.Replace("ੲਿ", "ئِ")

            sNewText = sNewText.Replace(" ਇ", " اِ")
            sNewText = sNewText.Replace("ਇ ", "ءِ ")
            sNewText = sNewText.Replace("ਇ", "ئِ")

            sNewText = sNewText.Replace(" ਈ ", " اِی ")
            sNewText = sNewText.Replace("ਈ ", "ئِی ")
            sNewText = sNewText.Replace("ਈ", "ئِی")

            sNewText = sNewText.Replace("ਾਉ", "َوْ")
            sNewText = sNewText.Replace(" ਉ ", " اُ ")
            sNewText = sNewText.Replace(" ਉ", " اُ")
            sNewText = sNewText.Replace("ਉ ", "ؤُ ")
            sNewText = sNewText.Replace("ਉ", "َوْ")

            sNewText = sNewText.Replace(" ਊ ", " اُو ")
            sNewText = sNewText.Replace(" ਊ", " اُو")
            sNewText = sNewText.Replace("ਊ ", "ؤُ ")
            sNewText = sNewText.Replace("ਊ", "ؤُ")

            sNewText = sNewText.Replace(" ਏ ", " اے ")
            sNewText = sNewText.Replace(" ਏ", " ای")
            sNewText = sNewText.Replace("ਏ ", "ئے ")
            sNewText = sNewText.Replace("ਏ", "ئی")

            sNewText = sNewText.Replace(" ਐ ", " اَے ")
            sNewText = sNewText.Replace(" ਐ", " اَی")
            sNewText = sNewText.Replace("ਐ ", "ئَے ")
            sNewText = sNewText.Replace("ਐ", "ئَی")

            sNewText = sNewText.Replace(" ਓ ", " اوْ ")
            sNewText = sNewText.Replace(" ਓ", " اوْ")
            sNewText = sNewText.Replace("ਓ ", "ؤ ")
            sNewText = sNewText.Replace("ਓ", "ؤ")

            sNewText = sNewText.Replace(" ਔ ", " اَوْ ")
            sNewText = sNewText.Replace(" ਔ", " اَوْ")
            sNewText = sNewText.Replace("ਔ ", "ؤَ ")
            sNewText = sNewText.Replace("ਔ", "ؤَ")

            sNewText = sNewText.Replace("ੱ", "ّ")

            ' Punjabi Vovels
            sNewText = sNewText.Replace("ਅ", "ا")
            sNewText = sNewText.Replace("ਅ", "ع")
            sNewText = sNewText.Replace("ੳ", "ا")
            sNewText = sNewText.Replace("ੳ", "ع")
            sNewText = sNewText.Replace("ੲ", "ا")
            sNewText = sNewText.Replace("ੲ", "ع")


            ' Punjabi Consanants
            sNewText = sNewText.Replace("ਸ਼", "ش")
            sNewText = sNewText.Replace("ਸ਼", "ث")
            sNewText = sNewText.Replace("ਸ਼", "ص")
            sNewText = sNewText.Replace("ਸ਼", "ش")
            sNewText = sNewText.Replace("ਸ", "س")
            sNewText = sNewText.Replace("ਹ", "ہ")
            sNewText = sNewText.Replace("ਹ", "ح")
            ' The ੜ cluster is replaced before the general ੍ਹ rule, so it becomes ڑھ as a whole.
            ' Otherwise the generic rule would take its tail.
            sNewText = sNewText.Replace("ੜ੍ਹ", "ڑھ")
            sNewText = sNewText.Replace("੍ਹ", "ہ")
            sNewText = sNewText.Replace("੍ਹੂ", "ہُو")

            sNewText = sNewText.Replace("ਕ", "ک")
            sNewText = sNewText.Replace("ਕ", "ق")
            sNewText = sNewText.Replace("ਖ਼", "خ")
            sNewText = sNewText.Replace("ਖ਼", "خ")
            sNewText = sNewText.Replace("ਖ", "کھ")

            sNewText = sNewText.Replace("ਗ਼", "غ")
            sNewText = sNewText.Replace("ਗ਼", "غ")
            sNewText = sNewText.Replace("ਗ", "گ")
            sNewText = sNewText.Replace("ਙ", "گ")
            sNewText = sNewText.Replace("|", "گ")
            sNewText = sNewText.Replace("ਘ", "گھ")

            sNewText = sNewText.Replace("ਚ", "چ")
            sNewText = sNewText.Replace("੍ਚ", "چ")
            sNewText = sNewText.Replace("ਛ", "چھ")

            sNewText = sNewText.Replace("ਜ਼", "ض")
            sNewText = sNewText.Replace("\", "ج")
            sNewText = sNewText.Replace("ਝ", "جھ")

            sNewText = sNewText.Replace("ਟ", "ٹ")
            sNewText = sNewText.Replace("੍ਟ", "ٹ")
            sNewText = sNewText.Replace("ਠ", "ٹھ")

            sNewText = sNewText.Replace("ਡ", "ڈ")
            sNewText = sNewText.Replace("ਢ", "ڈھ")
            sNewText = sNewText.Replace("ਣ", "نھ")

            sNewText = sNewText.Replace("ਤ", "ت")
            sNewText = sNewText.Replace("ਤ", "ط")
            sNewText = sNewText.Replace("੍ਤ", "ت")
            sNewText = sNewText.Replace("ਥ", "تھ")

            sNewText = sNewText.Replace("ਦ", "د")
            sNewText = sNewText.Replace("ਧ", "دھ")

            sNewText = sNewText.Replace("ਨ", "ن")
            sNewText = sNewText.Replace("੍ਨ", "ن")


            sNewText = sNewText.Replace("ਪ", "پ")
            sNewText = sNewText.Replace("ਫ਼", "ف")
            sNewText = sNewText.Replace("ਫ਼", "ف")

            sNewText = sNewText.Replace("ਫ", "پھ")

            sNewText = sNewText.Replace("ਬ", "ب")
            sNewText = sNewText.Replace("ਭ", "بھ")

            sNewText = sNewText.Replace("ਮ", "م")

            sNewText = sNewText.Replace("ਯ", "ی")
            sNewText = sNewText.Replace("ਯ", "ژ")
            sNewText = sNewText.Replace("ਯ", "ز")
            sNewText = sNewText.Replace("੍ਯ੍ਯ", "ز")
            sNewText = sNewText.Replace("੍ਯ", "ږ")
            sNewText = sNewText.Replace("੍ਯ੍ਯ", "ز")

            sNewText = sNewText.Replace("ਰ", "ر")
            sNewText = sNewText.Replace("ਲ਼", "ل`")
            sNewText = sNewText.Replace("ਲ਼", "لھ")
            sNewText = sNewText.Replace("ਲ", "ل")
            sNewText = sNewText.Replace("ਵ", "و")
            sNewText = sNewText.Replace("੍ਵ", "و")
            sNewText = sNewText.Replace("ੜ੍ਹ", "ڑھ")
            sNewText = sNewText.Replace("ੜ", "ڑ")

            ' Gurmukhi Vovels
            sNewText = sNewText.Replace("ਾਂ ", "اں ")
            sNewText = sNewText.Replace("ਾਂ", "انْ")
            sNewText = sNewText.Replace("ਾ", "ا")
            sNewText = sNewText.Replace("ਿ", "ِ")
            ' The same end-versus-middle split applies to ੀ, ੇ and ੈ. The form followed by a space
            ' is always replaced before the bare form.
            sNewText = sNewText.Replace("ੀ ", "ی ")
            sNewText = sNewText.Replace("ੀ", "ِی")

            sNewText = sNewText.Replace("ੁ", "ُ")
            sNewText = sNewText.Replace("ੁ", "ُ")
            sNewText = sNewText.Replace("ੁ", "ُ")
            sNewText = sNewText.Replace("ੂ", "ُوْ")
            sNewText = sNewText.Replace("ੂ", "ُو")
            sNewText = sNewText.Replace("ੂ", "ۇ")

            sNewText = sNewText.Replace("ੇ ", "ے ")
            sNewText = sNewText.Replace("ੇ", "ی")
            sNewText = sNewText.Replace("ੈ ", "َے ")
            sNewText = sNewText.Replace("ੈ", "َی")
            sNewText = sNewText.Replace("ਓ", "او")
            sNewText = sNewText.Replace("ੋ", "وْ")
            sNewText = sNewText.Replace("ੌ", "َوْ")

            ' A word-final ੰ becomes ں, and every other ੰ becomes نّ.
            sNewText = sNewText.Replace("ੰ ", "ں ")
            sNewText = sNewText.Replace("ੰ", "نّ")
            sNewText = sNewText.Replace("ੰ", "نّ")
            sNewText = sNewText.Replace("ੰ", "نّ")
            sNewText = sNewText.Replace("ੰ", "نّ")

            sNewText = sNewText.Replace("ਂ", "")
            sNewText = sNewText.Replace("’", "ّ")
            sNewText = sNewText.Replace("~", "ّ")
            ' A double danda becomes two Urdu full stops and a space. A full stop, already padded
            ' earlier, becomes a space followed by the Urdu full stop.
            sNewText = sNewText.Replace("॥", "۔۔ ")
            sNewText = sNewText.Replace(".", " ۔")

            sNewText = sNewText.Replace("ਜ਼", "ذ")
            sNewText = sNewText.Replace("ਜ਼", "ذ")
            sNewText = sNewText.Replace("ਜ", "ج")
            sNewText = sNewText.Replace("ਞ", "ج")
            sNewText = sNewText.Replace("ਜ਼", "ذ")
            sNewText = sNewText.Replace("੍ਨ", "ن")
            sNewText = sNewText.Replace("੍ਤ", "ت")
            sNewText = sNewText.Replace("੍ਰ", "ر")
            sNewText = sNewText.Replace("੍ਰ", "ر")
            sNewText = sNewText.Replace("੍ਵ", "و")
            sNewText = sNewText.Replace("੍ਯ੍ਯ", "ز")
            sNewText = sNewText.Replace("੍ਚ", "چ")
            sNewText = sNewText.Replace("ਨੂੰ", "نۇنّ")

            sNewText = sNewText.Replace("ੂ", "ۇ")
            sNewText = sNewText.Replace("°", "ۃ")
            sNewText = sNewText.Replace("ਃ", "׃")
            sNewText = sNewText.Replace("੍ਯ", "ږ")
            sNewText = sNewText.Replace("ੁ", "ُ")
            sNewText = sNewText.Replace("੍ਯ੍ਯ", "ہ")
            sNewText = sNewText.Replace("ੴ", "ੴ")
            sNewText = sNewText.Replace("।", "۔")
            sNewText = sNewText.Replace("L", "")
            ' The result replaces txtTarget's text only at this point. Any exception in an earlier
            ' step leaves the target box as it was.
            txtTarget.Text = sNewText
            txtTarget.Focus()
            ShowBusyR()

            ' The plain target box is switched to right-to-left after the Urdu text is written.
            txtTarget.RightToLeft = RightToLeft.Yes
            bStart = False
            tEnd = Strings.Left(Now.TimeOfDay.ToString, 8)
            MsgBox("Urdu/ShahMukhi conversion completed", MsgBoxStyle.Information, "Saffron Script Studio")

        Catch ex As Exception
            ' Both the Catch and the Finally reset the cursors, so the form leaves the wait state
            ' whether or not the conversion fails.
            Me.UseWaitCursor = False
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        Finally
            Me.UseWaitCursor = False
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

    End Sub


    ''' <summary>
    ''' Each menu item calls the same routine as the matching link label, with the same mode code:
    ''' SpellCheck, or MemoryConvertion with TH, E2P, P2E or PD.
    ''' </summary>
    Private Sub SpellCheckToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpellCheckToolStripMenuItem.Click
        SpellCheck()
    End Sub

    Private Sub ThesaurusesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ThesaurusesToolStripMenuItem.Click
        MemoryConvertion("TH")
    End Sub

    Private Sub EnglishToPunjabiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnglishToPunjabiToolStripMenuItem.Click
        MemoryConvertion("E2P")
    End Sub

    Private Sub PunjabiToEnglishToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PunjabiToEnglishToolStripMenuItem.Click
        MemoryConvertion("P2E")
    End Sub

    Private Sub PunjabiDictionaryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PunjabiDictionaryToolStripMenuItem.Click
        MemoryConvertion("PD")
    End Sub

    ''' <summary>
    ''' A change of source size reapplies only the source font. The target box keeps its own size.
    ''' </summary>
    Private Sub cFromSZ_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cFromSZ.SelectedIndexChanged
        FontStart()

    End Sub

    ''' <summary>
    ''' A change of target size goes through FontEnd, which also resets RightToLeft for the chosen
    ''' target font.
    ''' </summary>
    Private Sub cToSZ_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cToSZ.SelectedIndexChanged
        FontEnd()

    End Sub

    ''' <summary>
    ''' Shahmukhi conversion is started directly from here. The target boxes get the Nastaleeq font
    ''' and right-to-left layout whatever cTo holds, and then UrduConvtion runs on txtsrc.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim fontSize As Single
        fontSize = Val(cToSZ.Text)
        tStart = Strings.Left(Now.TimeOfDay.ToString, 8)
        bStart = False
        ShowBusy()
        FontStart()
        txtTarget.Font = New Font("Alvi Nastaleeq v1.0.0", fontSize, FontStyle.Regular)
        rtfTarget.Font = New Font("Alvi Nastaleeq v1.0.0", fontSize, FontStyle.Regular)
        txtTarget.RightToLeft = RightToLeft.Yes
        rtfTarget.RightToLeft = RightToLeft.Yes
        ' The clipboard is cleared before conversion, the same as in Convertion_Click.
        ClearMemory()

        UrduConvtion()
    End Sub

    ''' <summary>
    ''' The help panel is set to the form's size less 18 pixels each way, and the rich box sits
    ''' inside it. For a form of 800 by 600, gbHelp becomes 782 by 582 and rtfHelp becomes 764 by
    ''' 528.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        gbHelp.Top = 0
        gbHelp.Left = 0
        gbHelp.Width = Me.Width - 18
        gbHelp.Height = Me.Height - 18
        rtfHelp.Width = gbHelp.Width - 18
        rtfHelp.Height = gbHelp.Height - 54
        ' LoadFile with only a path reads the file as RTF into rtfHelp.
        rtfHelp.LoadFile(sHelpFile)
        gbHelp.BringToFront()
        gbHelp.Visible = True
        rtfHelp.Focus()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Application.Exit closes all of the application's open forms and ends its message loop.
        System.Windows.Forms.Application.Exit()
    End Sub

End Class
