' Shows a splash form while a background thread reads WordData.dll into sText, opens two database
' connections and loads table data001 into dsURDU, passing its F1 and F2 columns through dCodeVB.
' A timer animates the progress bar until at least five ticks have passed and the loader thread
' has finished, then swaps the bar for a panel whose Continue button shows frmConvertion.
' Disposing the splash stops the sound player and exits the application.
Option Explicit On

Imports System.IO
Imports System.Threading
Imports System.Media.SoundPlayer

Public Class splash
 

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Hide()
        frmConvertion.Show()
        Me.Hide()
    End Sub

    Private Sub splash_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        wavPlayer.Stop()
        wavPlayer.Dispose()
        Application.Exit()
    End Sub
    Dim ticks As Integer

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Setting Value above Maximum throws, so a full bar is set back to 9 before the increment
        ' and keeps cycling instead of stopping.
        If pbar.Value + 1 > pbar.Maximum Then pbar.Value = 9
        pbar.Value += 1
        ' The form stays topmost only until the second tick.
        If ticks = 1 Then
            Me.TopMost = False
        End If
        If ticks >= 5 And loader.IsAlive = False Then
            pbar.Enabled = False
            pbar.Visible = False
            Me.Timer1.Enabled = False
            Label1.Visible = False
            Panel1.Visible = True
            Me.UseWaitCursor = False
            Me.Cursor = Cursors.Default
            Panel1.BringToFront()
            Me.bContinue.Focus()
        End If
       
        ticks += 1
    End Sub
    ''' <summary>
    ''' The thread is created with the form but started only in splash_Load, and a Thread can be
    ''' started just once.
    ''' </summary>
    Private loader As New Thread(AddressOf LoadData)
    Private wavPlayer As New System.Media.SoundPlayer()
    Private Sub splash_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Cursor = Cursors.WaitCursor
            Me.UseWaitCursor = True
            loader.Start()


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
            Application.Exit()
        End Try
    End Sub

    Private Sub LoadData()
        Try
            xFile = New StreamReader(Application.StartupPath & "\WordData.dll")
            sText = xFile.ReadToEnd()

            If cn1.State = ConnectionState.Closed Then cn1.Open()
            If cn2.State = ConnectionState.Closed Then cn2.Open()

            cmd2 = New OleDb.OleDbCommand("select ID, F1, F2 from data001 order by ID", cn2)
            da2.SelectCommand = cmd2
            ' Maps the adapter's default "table" source name to "URDU", the name Fill writes into.
            da2.TableMappings.Add("table", "URDU")
            da2.Fill(dsURDU, "URDU")
            cmd2.Dispose()
            da2.Dispose()

            ' Values are overwritten in place, so the rest of the program sees dCodeVB output in
            ' F1 and F2 rather than the stored text.
            For i As Integer = 0 To dsURDU.Tables("URDU").Rows.Count - 1
                dsURDU.Tables("URDU").Rows(i).Item(1) = dCodeVB(CStr(dsURDU.Tables("URDU").Rows(i).Item(1)), PassKey)
                dsURDU.Tables("URDU").Rows(i).Item(2) = dCodeVB(CStr(dsURDU.Tables("URDU").Rows(i).Item(2)), PassKey)
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
            Application.Exit()
        End Try
    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bContinue.Click
        ' Hides rather than closes the form, because disposing it exits the application.
        Me.Hide()
        frmConvertion.Show()
        Me.Hide()
    End Sub
End Class
