Imports System.Threading
Imports System.Net.Http
Imports Newtonsoft.Json
Imports MetroFramework
Imports WindowsInput
Imports WindowsInput.Native
Imports LoLMasteryManager.MasteryManager

Public Class Main
    Private WithEvents _Timer As System.Timers.Timer
    Public Declare Function SetForegroundWindow Lib "user32" (ByVal hwnd As Integer) As Integer
    Declare Auto Function FindWindow Lib "user32" (ByVal lpClassName As String, ByVal lpWindowName As String) As Integer
    Declare Function IsIconic Lib "user32" (ByVal hwnd As Integer) As Boolean
    Declare Function ShowWindow Lib "user32" (ByVal hwnd As Integer, ByVal nCmdShow As Integer) As Integer
    ''' <summary>
    ''' These are Win32 ShowWindow commands: 9 restores a minimized window and 5 shows it at its
    ''' current size and position.
    ''' </summary>
    Public Const SW_RESTORE = 9
    Public Const SW_SHOW = 5
    Private _MasteryManager As MasteryManager
    Private Sub Main_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Load runs before the form is first shown, so the start position still takes effect.
        Me.StartPosition = FormStartPosition.CenterScreen
        ' Only the first load creates the manager and fills the lists. AddRange appends, so
        ' running this again would duplicate the items.
        If (Me._MasteryManager Is Nothing) Then
            Me._MasteryManager = New MasteryManager()
            Me.InitializeChampions()
            Me.InitializeRoles()
            Me.InitializeStats()
            Me.InitializeApplicationVersion()
            Me.InitializeLoLClientVersion()
            Me._Timer = New System.Timers.Timer(1000) With {.SynchronizingObject = Me}
            Me._Timer.Start()
        End If
        MetroRadioButton1.Cursor = Cursors.Hand
        MetroRadioButton2.Cursor = Cursors.Hand
        MetroRadioButton3.Cursor = Cursors.Hand
    End Sub

    Private Sub InitializeChampions()
        Me.cboChampion.Items.AddRange(Me._MasteryManager.GetChampionsName().ToArray)
    End Sub

    Private Sub InitializeRoles()
        Me.cboRole.Items.AddRange(Me._MasteryManager.ROLES.ToArray)
    End Sub

    Private Sub InitializeStats()
        Me.cboStats.Items.AddRange(Me._MasteryManager.ROLES.ToArray)
    End Sub

    Private Sub InitializeApplicationVersion()
        ' If the version lookup fails, the designer text "Version x.x.x.x" stays and the form
        ' still loads.
        Try
            Dim appVersion As Version = Me._MasteryManager.GetAppVersion()
            Me.lblVersion.Text = "Version " & appVersion.ToString()
        Catch
        End Try
    End Sub

    Private Sub InitializeLoLClientVersion()
        Try
            Dim LoLClientVersion As String = MasteryManager.GetLoLClientVersion()
            ' A missing or empty client version leaves the designer text "Version: check manually"
            ' in place.
            If Not (LoLClientVersion Is Nothing OrElse String.Empty.Equals(LoLClientVersion)) Then
                Me.lblClientVersion.Text = "Client Version: " & LoLClientVersion
            End If
        Catch
        End Try
    End Sub

    Private Sub btnAssignMasteries_Click(sender As Object, e As EventArgs) Handles btnAssignMasteries.Click

        ' The button stays disabled while the assignment runs, and DoEvents lets the disabled
        ' state paint before AssignMasteries blocks the UI thread. Every result branch below
        ' enables it again.
        Me.btnAssignMasteries.Enabled = False
        Application.DoEvents()
        ' The radio state is sent again here because the CheckedChanged handlers only report when
        ' a button becomes checked.
        Me._MasteryManager.SetAssignMasteries(Me.MetroRadioButton1.Checked, Me.MetroRadioButton2.Checked, Me.MetroRadioButton3.Checked)
        Dim assignResult As Integer = Me._MasteryManager.AssignMasteries(False)
        ' A result of 0 means success. -2 and -3 get their own messages, and any other value shows
        ' the generic failure.
        If assignResult = 0 Then
            MetroMessageBox.Show(Me, Me.cboChampion.SelectedItem & " sucessfully assigned.", "champ assigned", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.btnAssignMasteries.Enabled = True
        ElseIf assignResult = -2 Then
            MetroMessageBox.Show(Me, "Something went wrong. Please try again." & vbNewLine & "You may have wrong PoE settings or inprecise webpage settings." & vbNewLine & "See READ ME.", "assigned fault", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.btnAssignMasteries.Enabled = True
        ElseIf assignResult = -3 Then
            MetroMessageBox.Show(Me, "No runes with selected mode available.", "assigned fault", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.btnAssignMasteries.Enabled = True
        Else
            MetroMessageBox.Show(Me, "Something went wrong.", "assigned fault", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.btnAssignMasteries.Enabled = True
        End If

    End Sub

    Private Sub cboChampion_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboChampion.SelectedIndexChanged
        Me._MasteryManager.SetChampion(Me.cboChampion.SelectedItem)
    End Sub

    Private Sub lblVersion_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lblVersion.LinkClicked
        Dim VersionNew As Version = Me._MasteryManager.GetLastestReleasedAppVersion()
        ' When no release version comes back, the click shows no message at all.
        If VersionNew IsNot Nothing Then
            Dim VersionCurrent As Version = Me._MasteryManager.GetAppVersion()
            If VersionNew > VersionCurrent Then
                Dim result As DialogResult = MetroMessageBox.Show(Me, "A newer Version (" & VersionNew.ToString & ") is available. Your Client Version is " & VersionCurrent.ToString & vbNewLine &
                                                          "Show GitHub page?", "Newer app version", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
                If result = DialogResult.Yes Then
                    Process.Start("https://releases.example/mastery-tool")
                End If
            Else
                MetroMessageBox.Show(Me, "No newer version available. Your Client Version is " & VersionCurrent.ToString, "Version", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub

    Private Sub lblClientVersion_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lblClientVersion.LinkClicked
        Dim LoLClientVersion As String = MasteryManager.GetLoLClientVersion()
        If Not (LoLClientVersion Is Nothing OrElse String.Empty.Equals(LoLClientVersion)) Then
            MetroMessageBox.Show(Me, "Last succesfull Client Version: " & LoLClientVersion, "Client Version", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub PictureBox2_Click_1(sender As Object, e As EventArgs) Handles PictureBox2.Click
        Me.cboStats.SelectedItem = MasteryManager.ROLE_STATS.Fighter.ToString
    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        Me.cboStats.SelectedItem = MasteryManager.ROLE_STATS.Mage.ToString
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Me.cboStats.SelectedItem = MasteryManager.ROLE_STATS.Mage.ToString
    End Sub

    Private Sub MetroRadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles MetroRadioButton1.CheckedChanged
        If Me.MetroRadioButton1.Checked = True Then
            Me._MasteryManager.SetAssignMasteries(Me.MetroRadioButton1.Checked, Me.MetroRadioButton2.Checked, Me.MetroRadioButton3.Checked)
        End If
    End Sub

    Private Sub MetroRadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles MetroRadioButton2.CheckedChanged
        If Me.MetroRadioButton2.Checked = True Then
            Me._MasteryManager.SetAssignMasteries(Me.MetroRadioButton1.Checked, Me.MetroRadioButton2.Checked, Me.MetroRadioButton3.Checked)
        End If
    End Sub

    Private Sub MetroRadioButton3_CheckedChanged(sender As Object, e As EventArgs) Handles MetroRadioButton3.CheckedChanged
        If Me.MetroRadioButton3.Checked = True Then
            ' The designer checks this button before Load creates the manager.
            Me._MasteryManager?.SetAssignMasteries(Me.MetroRadioButton1.Checked, Me.MetroRadioButton2.Checked, Me.MetroRadioButton3.Checked)
        End If
    End Sub

    Private Sub _Timer_Elapsed(sender As Object, e As Timers.ElapsedEventArgs) Handles _Timer.Elapsed
        Me.UpdateAssignMasteriesButton()
    End Sub
    Private Sub UpdateAssignMasteriesButton()
        ' The assign button is enabled only when this form's hash code differs from the manager's
        ' current hash. When they match, the button keeps its state.
        If Me.GetHashCode <> Me._MasteryManager.GetCurrentHash() Then
            Me.btnAssignMasteries.Enabled = True
        End If
    End Sub

    Private Sub cboStats_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboStats.SelectedIndexChanged
        Dim p As Point = Me.MetroButton1.Location
        ' Each selection change places the button right of the combo, with an 8 px gap.
        p.X = Me.cboStats.Location.X + Me.cboStats.Width + 8
        Me.MetroButton1.Location = p
    End Sub

    Private Sub lblStats_Click(sender As Object, e As EventArgs) Handles lblStats.Click
        Me.cboStats.SelectedItem = MasteryManager.ROLE_STATS.Mage.ToString
    End Sub

    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Me.cboStats.SelectedItem = MasteryManager.ROLE_STATS.Tank.ToString
    End Sub

    Private Sub MetroButton1_Click(sender As Object, e As EventArgs) Handles MetroButton1.Click
        Dim path As String = Me._MasteryManager.BuildStatPagesForAllChampions(Me.cboStats.SelectedItem)
        ' Nothing means there were no runes for the role. Any other value is the folder where the
        ' pages were saved.
        If path Is Nothing Then
            MetroMessageBox.Show(Me, "No runes for selected role available.", "runes", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            MetroMessageBox.Show(Me, "Path were the pages got saved:" & vbNewLine & path, "path", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub Main_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Me._Timer.Stop()
    End Sub

End Class
