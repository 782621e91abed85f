Public Class Launcher

    ''' <summary>
    ''' Set only in Launcher_Load. Empty or Nothing means the base game was not found; the play and
    ''' documentation links are then disabled, so their handlers never run with it.
    ''' </summary>
    Dim JK_path As String

    Private Sub QuitLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles QuitLink.LinkClicked
        My.Computer.Audio.Play(My.Resources.click, AudioPlayMode.Background)
        Me.Close()
    End Sub

    ''' <summary>
    ''' QuitLink stays enabled on purpose: the form has ControlBox = False, so the Quit link is the
    ''' only close control on the form.
    ''' </summary>
    Private Sub kill_links()

        ' Disables links when you dont have JK installed and such

        SPLink.Enabled = False
        MPLink.Enabled = False
        Doclink.Enabled = False

    End Sub

    Private Sub Launcher_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        My.Computer.Audio.Play(My.Resources.fanfare, AudioPlayMode.Background)
        Dim tempStr As String

        ' Try to find JK's install path in the ordinary place
        tempStr = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\LucasArts Entertainment Company\JediKnight\v1.0\", "Install Path", Nothing)
        If tempStr <> "" Then
            JK_path = tempStr
        End If

        ' Try to find JK's install path in the 64-bit Windows location
        tempStr = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Wow6432Node\LucasArts Entertainment Company\JediKnight\v1.0\", "Install Path", Nothing)
        ' This lookup runs second, so if both registry keys exist, the Wow6432Node value wins. A
        ' missing key returns Nothing, which VB compares equal to "", so JK_path is left
        ' unchanged.
        If tempStr <> "" Then
            JK_path = tempStr
        End If

        ' Checks if you have JK TODOA Manual in your JK Documentation folder, but not a big deal if you don't have it, just disables the link
        If JK_path <> "" Then
            ' A missing documentation folder disables only Doclink; both play links stay usable.
            If My.Computer.FileSystem.DirectoryExists(JK_path & "\Documentation\TODOATC") = False Then
                Doclink.Enabled = False
            End If
        Else
            ' If JK is NOT installed, block any attempts in launching the mod and display the message instead
            no_JK_panel.Visible = True
            ' no_JK_panel sits inside controls_panel over the links, so it must be brought in
            ' front of them to hide them.
            no_JK_panel.BringToFront()
            kill_links()
        End If

    End Sub

    Private Sub SPLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles SPLink.LinkClicked

        My.Computer.Audio.Play(My.Resources.click, AudioPlayMode.Background)

        ' If mod is not installed, prompt for a download
        If Not My.Computer.FileSystem.DirectoryExists(JK_path & "\TODOATC_SP") Then
            no_mod_panel.Visible = True
            ' no_mod_panel is a child of the form, not controls_panel, and nothing here hides it
            ' again.
            no_mod_panel.BringToFront()
            no_mod_message.Text = "TODOA TC Single Player has not been " & vbCrLf & "installed. You're able to download the " & vbCrLf & " mod from the following locations:"
            ' Once the notice shows, only Quit and the download links still respond.
            kill_links()
        Else
            ' Fire up JK!
            System.Diagnostics.Process.Start(JK_path & "\JK.EXE", "-windowgui -path TODOATC_SP -debug log")
            ' The launcher closes as soon as the game process has been started.
            Me.Close()
        End If

    End Sub

    Private Sub Doclink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Doclink.LinkClicked
        My.Computer.Audio.Play(My.Resources.click, AudioPlayMode.Background)
        System.Diagnostics.Process.Start(JK_path & "\Documentation\TODOATC")
    End Sub

    Private Sub downlink1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles downlink1.LinkClicked
        ' The label text itself is the address opened, so editing the text changes the target.
        System.Diagnostics.Process.Start(downlink1.Text)
    End Sub

    Private Sub downlink2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles downlink2.LinkClicked
        System.Diagnostics.Process.Start(downlink2.Text)
    End Sub

    Private Sub MPLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles MPLink.LinkClicked
        My.Computer.Audio.Play(My.Resources.click, AudioPlayMode.Background)

        ' If mod is not installed, prompt for a download
        If Not My.Computer.FileSystem.DirectoryExists(JK_path & "\TODOATC_MP") Then
            no_mod_panel.Visible = True
            no_mod_panel.BringToFront()
            no_mod_message.Text = "TODOA TC Multiplayer has not been " & vbCrLf & "installed. You're able to download the " & vbCrLf & " mod from the following locations:"
            kill_links()
        Else
            ' Fire up JK!
            System.Diagnostics.Process.Start(JK_path & "\JK.EXE", "-windowgui -path TODOATC_MP -debug log")
            Me.Close()
        End If
    End Sub

    Private Sub SPLink_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SPLink.MouseHover
        My.Computer.Audio.Play(My.Resources.view, AudioPlayMode.Background)
    End Sub

    Private Sub MPLink_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MPLink.MouseHover
        My.Computer.Audio.Play(My.Resources.view, AudioPlayMode.Background)
    End Sub

    Private Sub Doclink_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Doclink.MouseHover
        My.Computer.Audio.Play(My.Resources.view, AudioPlayMode.Background)
    End Sub

    Private Sub QuitLink_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuitLink.MouseHover
        My.Computer.Audio.Play(My.Resources.view, AudioPlayMode.Background)
    End Sub
End Class
