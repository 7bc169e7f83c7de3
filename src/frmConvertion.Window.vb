' Hosts a conversion window with a source text box above a target area, where the target is either
' a plain text box or a hidden rich text box in the same position. On load it sets fonts, length
' limits and tab order, lays out the controls through Setcontrols (rerun on every resize), and
' presets the from/to pickers before calling FontStart and FontEnd. F1 overlays a help panel
' filled from sHelpFile, Escape hides it, and Ctrl+A selects all text in either text box. ShowBusy
' and ShowBusyR bracket long work with an application-wide wait cursor, and ShowEndMsg closes a
' run by reporting its start and end times. Disposing the form exits the whole application.
Partial Public Class frmConvertion
    Inherits System.Windows.Forms.Form

    Private Sub Convertion_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Application.Exit()
    End Sub

    Private Sub txtTarget_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTarget.KeyDown
        If e.KeyCode = Keys.A Then
            ' ModifierKeys reads the live keyboard state, so Ctrl must be held when A goes down.
            Dim ctrlIsPressed As Boolean = (ModifierKeys And Keys.Control) = Keys.Control
            If ctrlIsPressed Then
                txtTarget.SelectAll()
            End If
        End If
    End Sub
    Private Sub txtsrc_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtsrc.KeyDown
        If e.KeyCode = Keys.A Then
            Dim ctrlIsPressed As Boolean = (ModifierKeys And Keys.Control) = Keys.Control
            If ctrlIsPressed Then
                txtsrc.SelectAll()
            End If
        End If
    End Sub
    Private Sub frmConvertion_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F1 Then
            gbHelp.Top = 0
            gbHelp.Left = 0
            gbHelp.Width = Me.Width - 18
            gbHelp.Height = Me.Height - 18
            rtfHelp.Width = gbHelp.Width - 18
            rtfHelp.Height = gbHelp.Height - 54
            ' The help text is reloaded from sHelpFile on every F1 press, and rtfHelp is kept 18
            ' pixels narrower and 54 pixels shorter than gbHelp.
            rtfHelp.LoadFile(sHelpFile)
            gbHelp.BringToFront()
            gbHelp.Visible = True
            rtfHelp.Focus()
        ElseIf e.KeyCode = Keys.Escape Then
            gbHelp.Visible = False
        End If
    End Sub

    Private Sub Convertion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.UseWaitCursor = True
        Me.Cursor = Cursors.WaitCursor
        Try
            txtsrc.Multiline = True
            txtsrc.Font = New Font("Arial", 14)
            txtsrc.ScrollBars = ScrollBars.Vertical
            txtsrc.TabIndex = 0
            rtfTarget.Visible = False
            Me.Controls.Add(txtsrc)
            txtTarget.Multiline = True
            txtTarget.Font = New Font("Arial", 14)
            txtTarget.ScrollBars = ScrollBars.Vertical
            txtTarget.TabIndex = 0

            rtfTarget.Font = New Font("Arial", 14)
            rtfTarget.ScrollBars = RichTextBoxScrollBars.Vertical
            rtfTarget.Visible = False
            txtsrc.MaxLength = 180000
            txtTarget.MaxLength = 180000
            rtfTarget.MaxLength = 180000
            txtTarget.ContextMenuStrip = xMenu
            ' These tab indices replace the 0 assigned to both text boxes above.
            txtsrc.TabIndex = 15
            txtTarget.TabIndex = 16
            rtfTarget.TabIndex = 17
            Me.Controls.Add(txtTarget)
            Me.Controls.Add(rtfTarget)
            Setcontrols()
            cFromSZ.Text = 14
            cToSZ.Text = 14
            cFrom.Text = "AnmolLipi"
            cTo.Text = "Unicode"
            FontStart()
            FontEnd()
            txtsrc.Focus()
            Me.UseWaitCursor = False
            Me.Cursor = Cursors.Default

        Catch ex As Exception
            Me.UseWaitCursor = False
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message)
            ' Any failure during setup shows its message and then ends the application.
            Application.Exit()
        Finally
            Me.UseWaitCursor = False
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub Convertion_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Setcontrols()
    End Sub
    Private Sub Setcontrols()
        pCP.Top = 0
        pCP.Left = 0
        pCP.Height = Me.Height - 36

        txtsrc.Top = pCP.Top
        txtsrc.Left = pCP.Left + pCP.Width + 3
        ' For a form 636 pixels high, pCP is 600, so txtsrc gets 296 and the target boxes start at
        ' 299 with the same height.
        txtsrc.Height = (pCP.Height / 2) - 4
        txtsrc.Width = Me.Width - (pCP.Left + pCP.Width + 18)

        txtTarget.Top = txtsrc.Top + txtsrc.Height + 3
        txtTarget.Left = txtsrc.Left
        txtTarget.Height = txtsrc.Height
        txtTarget.Width = txtsrc.Width

        ' rtfTarget takes exactly the bounds of txtTarget, so whichever of the two is visible
        ' fills the lower half.
        rtfTarget.Top = txtsrc.Top + txtsrc.Height + 3
        rtfTarget.Left = txtsrc.Left
        rtfTarget.Height = txtsrc.Height
        rtfTarget.Width = txtsrc.Width
    End Sub
    Private Sub ShowBusy()
        Me.UseWaitCursor = True
        Application.UseWaitCursor = True
        Me.UseWaitCursor = True
    End Sub
    Private Sub ShowBusyR()
        Me.UseWaitCursor = False
        Application.UseWaitCursor = False
        Me.UseWaitCursor = False
    End Sub
    Private Sub ShowEndMsg()
        ShowBusyR()
        ClearMemory()
        bStart = False
        ' Taking eight characters keeps hh:mm:ss and drops the fractional seconds.
        tEnd = Strings.Left(Now.TimeOfDay.ToString, 8)
        MsgBox("Start Time : " & tStart & vbNewLine & "End Time : " & tEnd & vbNewLine & vbNewLine & "Process Completed", MsgBoxStyle.Information, "Sample Software")
    End Sub

    Private Sub LoadMid()
        Dim i As Integer = 0
        ' Fills md(0) through md(194), 195 entries, with character codes 1100 through 1294, so md
        ' needs at least 195 elements.
        Do Until i > 194
            md(i) = ChrW(1100 + i)
            i = i + 1
        Loop
    End Sub
End Class
