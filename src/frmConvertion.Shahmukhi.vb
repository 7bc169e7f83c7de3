Imports Microsoft.VisualBasic
Imports System
Imports System.Data
Imports System.Data.OleDb
Imports System.Security.Cryptography

Partial Public Class frmConvertion
    Inherits System.Windows.Forms.Form

    Private Sub UrduConvtion()
        Try
            Me.UseWaitCursor = True
            Me.Cursor = Cursors.WaitCursor
            tStart = ""
            tEnd = ""
            tStart = Strings.Left(Now.TimeOfDay.ToString, 8)

            Dim part As Long
            Dim num As Long
            Dim updSrc As String
            Dim w1 As String
            Dim arrTarget() As String

            w1 = ""
            updSrc = ""
            updSrc = txtsrc.Text

            updSrc = updSrc.Replace("    ", " ")
            updSrc = updSrc.Replace("    ", " ")
            updSrc = updSrc.Replace("   ", " ")
            updSrc = updSrc.Replace("   ", " ")
            updSrc = updSrc.Replace("  ", " ")
            updSrc = updSrc.Replace("  ", " ")

            updSrc = updSrc.Replace(".", " . ")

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

            updSrc = updSrc.Replace(vbCrLf, " " & vbCrLf & " ")
            updSrc = " " & updSrc & " "

            arrTarget = updSrc.Split(New Char() {" "})
            part = LBound(arrTarget)
            num = UBound(arrTarget)
            Dim w2 As String
            w2 = updSrc
            Dim iPos As Integer
            For iPos = part To num Step 1
                If w1.Contains(" " & arrTarget(iPos) & " ") Or arrTarget(iPos).Trim = "" Then
                    Continue For
                End If

                Dim dr() As DataRow
                dr = dsURDU.Tables("URDU").Select("F1 = '" & arrTarget(iPos).Replace("'", "''") & "'")
                If dr.Length >= 1 Then
                    w2 = w2.Replace(" " & arrTarget(iPos) & " ", " " & dr.GetValue(0)(2) & " ")
                    ' A copy right after another shares its space with it: a second pass takes it.
                    w2 = w2.Replace(" " & arrTarget(iPos) & " ", " " & dr.GetValue(0)(2) & " ")
                    w1 = w1 & " " & arrTarget(iPos) & " "
                End If
            Next
            w2 = w2.Replace("ਖ਼", "خ")
            w2 = w2.Replace("ਗ਼", "غ")
            w2 = w2.Replace("ਜ਼", "ض")
            w2 = w2.Replace("ਫ਼", "ف")

            w2 = w2.Replace(" ", "  ")

            w2 = w2.Replace("ਿ", "")

            w2 = w2.Replace("ੱ", "")
            w2 = w2.Replace("ੱ", "")

            w2 = w2.Replace("ੴ", "ੴ")
            w2 = w2.Replace("ੴ", "ੴ")
            w2 = w2.Replace(" ਆਂ ", " آں ")
            w2 = w2.Replace(" ਆਂ", " آنْ")
            w2 = w2.Replace("ਆਂ ", "یاں ")
            w2 = w2.Replace("ਆਂ", "ینْ")

            w2 = w2.Replace(" ਆ", " آ")
            w2 = w2.Replace("ਆ ", "یا ")
            w2 = w2.Replace("ਆ", "یا")

            w2 = w2.Replace(" ੲਿ ", " اِ ")
            w2 = w2.Replace(" ੲਿ", " اِ")
            w2 = w2.Replace("ੲਿ ", "ءِ ")
            w2 = w2.Replace("ੲਿ", "ئِ")

            w2 = w2.Replace(" ਇ", " اِ")
            w2 = w2.Replace("ਇ ", "ءِ ")
            w2 = w2.Replace("ਇ", "ئِ")

            w2 = w2.Replace(" ਈ ", " اِی ")
            w2 = w2.Replace("ਈ ", "ئِی ")
            w2 = w2.Replace("ਈ", "ئِی")

            w2 = w2.Replace("ਾਉ", "َوْ")
            w2 = w2.Replace(" ਉ ", " اُ ")
            w2 = w2.Replace(" ਉ", " اُ")
            w2 = w2.Replace("ਉ ", "ؤُ ")
            w2 = w2.Replace("ਉ", "َوْ")

            w2 = w2.Replace(" ਊ ", " اُو ")
            w2 = w2.Replace(" ਊ", " اُو")
            w2 = w2.Replace("ਊ ", "ؤُ ")
            w2 = w2.Replace("ਊ", "ؤُ")

            w2 = w2.Replace(" ਏ ", " اے ")
            w2 = w2.Replace(" ਏ", " ای")
            w2 = w2.Replace("ਏ ", "ئے ")
            w2 = w2.Replace("ਏ", "ئی")

            w2 = w2.Replace(" ਐ ", " اَے ")
            w2 = w2.Replace(" ਐ", " اَی")
            w2 = w2.Replace("ਐ ", "ئَے ")
            w2 = w2.Replace("ਐ", "ئَی")

            w2 = w2.Replace(" ਓ ", " اوْ ")
            w2 = w2.Replace(" ਓ", " اوْ")
            w2 = w2.Replace("ਓ ", "ؤ ")
            w2 = w2.Replace("ਓ", "ؤ")

            w2 = w2.Replace(" ਔ ", " اَوْ ")
            w2 = w2.Replace(" ਔ", " اَوْ")
            w2 = w2.Replace("ਔ ", "ؤَ ")
            w2 = w2.Replace("ਔ", "ؤَ")

            w2 = w2.Replace("ੱ", "ّ")

            ' Punjabi Vovels
            w2 = w2.Replace("ਅ", "ا")
            w2 = w2.Replace("ਅ", "ع")
            w2 = w2.Replace("ੳ", "ا")
            w2 = w2.Replace("ੳ", "ع")
            w2 = w2.Replace("ੲ", "ا")
            w2 = w2.Replace("ੲ", "ع")


            ' Punjabi Consanants
            w2 = w2.Replace("ਸ਼", "ش")
            w2 = w2.Replace("ਸ਼", "ث")
            w2 = w2.Replace("ਸ਼", "ص")
            w2 = w2.Replace("ਸ਼", "ش")
            w2 = w2.Replace("ਸ", "س")
            w2 = w2.Replace("ਹ", "ہ")
            w2 = w2.Replace("ਹ", "ح")
            w2 = w2.Replace("ੜ੍ਹ", "ڑھ")
            w2 = w2.Replace("੍ਹ", "ہ")
            w2 = w2.Replace("੍ਹੂ", "ہُو")

            w2 = w2.Replace("ਕ", "ک")
            w2 = w2.Replace("ਕ", "ق")
            w2 = w2.Replace("ਖ਼", "خ")
            w2 = w2.Replace("ਖ਼", "خ")
            w2 = w2.Replace("ਖ", "کھ")

            w2 = w2.Replace("ਗ਼", "غ")
            w2 = w2.Replace("ਗ਼", "غ")
            w2 = w2.Replace("ਗ", "گ")
            w2 = w2.Replace("ਙ", "گ")
            w2 = w2.Replace("|", "گ")
            w2 = w2.Replace("ਘ", "گھ")

            w2 = w2.Replace("ਚ", "چ")
            w2 = w2.Replace("੍ਚ", "چ")
            w2 = w2.Replace("ਛ", "چھ")

            w2 = w2.Replace("ਜ਼", "ض")
            w2 = w2.Replace("\", "ج")
            w2 = w2.Replace("ਝ", "جھ")

            w2 = w2.Replace("ਟ", "ٹ")
            w2 = w2.Replace("੍ਟ", "ٹ")
            w2 = w2.Replace("ਠ", "ٹھ")

            w2 = w2.Replace("ਡ", "ڈ")
            w2 = w2.Replace("ਢ", "ڈھ")
            w2 = w2.Replace("ਣ", "نھ")

            w2 = w2.Replace("ਤ", "ت")
            w2 = w2.Replace("ਤ", "ط")
            w2 = w2.Replace("੍ਤ", "ت")
            w2 = w2.Replace("ਥ", "تھ")

            w2 = w2.Replace("ਦ", "د")
            w2 = w2.Replace("ਧ", "دھ")

            w2 = w2.Replace("ਨ", "ن")
            w2 = w2.Replace("੍ਨ", "ن")


            w2 = w2.Replace("ਪ", "پ")
            w2 = w2.Replace("ਫ਼", "ف")
            w2 = w2.Replace("ਫ਼", "ف")

            w2 = w2.Replace("ਫ", "پھ")

            w2 = w2.Replace("ਬ", "ب")
            w2 = w2.Replace("ਭ", "بھ")

            w2 = w2.Replace("ਮ", "م")

            w2 = w2.Replace("ਯ", "ی")
            w2 = w2.Replace("ਯ", "ژ")
            w2 = w2.Replace("ਯ", "ز")
            w2 = w2.Replace("੍ਯ੍ਯ", "ز")
            w2 = w2.Replace("੍ਯ", "ږ")
            w2 = w2.Replace("੍ਯ੍ਯ", "ز")

            w2 = w2.Replace("ਰ", "ر")
            w2 = w2.Replace("ਲ਼", "ل`")
            w2 = w2.Replace("ਲ਼", "لھ")
            w2 = w2.Replace("ਲ", "ل")
            w2 = w2.Replace("ਵ", "و")
            w2 = w2.Replace("੍ਵ", "و")
            w2 = w2.Replace("ੜ੍ਹ", "ڑھ")
            w2 = w2.Replace("ੜ", "ڑ")

            ' Gurmukhi Vovels
            w2 = w2.Replace("ਾਂ ", "اں ")
            w2 = w2.Replace("ਾਂ", "انْ")
            w2 = w2.Replace("ਾ", "ا")
            w2 = w2.Replace("ਿ", "ِ")
            w2 = w2.Replace("ੀ ", "ی ")
            w2 = w2.Replace("ੀ", "ِی")

            w2 = w2.Replace("ੁ", "ُ")
            w2 = w2.Replace("ੁ", "ُ")
            w2 = w2.Replace("ੁ", "ُ")
            w2 = w2.Replace("ੂ", "ُوْ")
            w2 = w2.Replace("ੂ", "ُو")
            w2 = w2.Replace("ੂ", "ۇ")

            w2 = w2.Replace("ੇ ", "ے ")
            w2 = w2.Replace("ੇ", "ی")
            w2 = w2.Replace("ੈ ", "َے ")
            w2 = w2.Replace("ੈ", "َی")
            w2 = w2.Replace("ਓ", "او")
            w2 = w2.Replace("ੋ", "وْ")
            w2 = w2.Replace("ੌ", "َوْ")

            w2 = w2.Replace("ੰ ", "ں ")
            w2 = w2.Replace("ੰ", "نّ")
            w2 = w2.Replace("ੰ", "نّ")
            w2 = w2.Replace("ੰ", "نّ")
            w2 = w2.Replace("ੰ", "نّ")

            w2 = w2.Replace("ਂ", "")
            w2 = w2.Replace("’", "ّ")
            w2 = w2.Replace("~", "ّ")
            w2 = w2.Replace("॥", "۔۔ ")
            w2 = w2.Replace(".", " ۔")

            w2 = w2.Replace("ਜ਼", "ذ")
            w2 = w2.Replace("ਜ਼", "ذ")
            w2 = w2.Replace("ਜ", "ج")
            w2 = w2.Replace("ਞ", "ج")
            w2 = w2.Replace("ਜ਼", "ذ")
            w2 = w2.Replace("੍ਨ", "ن")
            w2 = w2.Replace("੍ਤ", "ت")
            w2 = w2.Replace("੍ਰ", "ر")
            w2 = w2.Replace("੍ਰ", "ر")
            w2 = w2.Replace("੍ਵ", "و")
            w2 = w2.Replace("੍ਯ੍ਯ", "ز")
            w2 = w2.Replace("੍ਚ", "چ")
            w2 = w2.Replace("ਨੂੰ", "نۇنّ")

            w2 = w2.Replace("ੂ", "ۇ")
            w2 = w2.Replace("°", "ۃ")
            w2 = w2.Replace("ਃ", "׃")
            w2 = w2.Replace("੍ਯ", "ږ")
            w2 = w2.Replace("ੁ", "ُ")
            w2 = w2.Replace("੍ਯ੍ਯ", "ہ")
            w2 = w2.Replace("ੴ", "ੴ")
            w2 = w2.Replace("।", "۔")
            w2 = w2.Replace("L", "")
            txtTarget.Text = w2
            txtTarget.Focus()
            ShowBusyR()

            txtTarget.RightToLeft = RightToLeft.Yes
            bStart = False
            tEnd = Strings.Left(Now.TimeOfDay.ToString, 8)
            MsgBox("Urdu/ShahMukhi conversion completed", MsgBoxStyle.Information, "Saffron Script Studio")

        Catch ex As Exception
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

    Private Sub cFromSZ_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cFromSZ.SelectedIndexChanged
        FontStart()

    End Sub

    Private Sub cToSZ_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cToSZ.SelectedIndexChanged
        FontEnd()

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim fontSize As Single
        fontSize = CSng(Val(cToSZ.Text))
        tStart = Strings.Left(Now.TimeOfDay.ToString, 8)
        bStart = False
        ShowBusy()
        FontStart()
        txtTarget.Font = New Font("Alvi Nastaleeq v1.0.0", fontSize, FontStyle.Regular)
        txtTarget1.Font = New Font("Alvi Nastaleeq v1.0.0", fontSize, FontStyle.Regular)
        txtTarget.RightToLeft = RightToLeft.Yes
        txtTarget1.RightToLeft = RightToLeft.Yes
        ClearMemory()

        UrduConvtion()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        gbHelp.Top = 0
        gbHelp.Left = 0
        gbHelp.Width = Me.Width - 18
        gbHelp.Height = Me.Height - 18
        rtfHelp.Width = gbHelp.Width - 18
        rtfHelp.Height = gbHelp.Height - 54
        rtfHelp.LoadFile(sHelpFile)
        gbHelp.BringToFront()
        gbHelp.Visible = True
        rtfHelp.Focus()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        System.Windows.Forms.Application.Exit()
    End Sub

End Class
