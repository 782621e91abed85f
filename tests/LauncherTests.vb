' Runs the launcher as the program joins it, against a registry of the tests' own and stand-in
' installs of the game made around stubs/JK.EXE.
Public Class LauncherTests
    Implements IDisposable

    Const JKKey As String = "HKEY_LOCAL_MACHINE\SOFTWARE\LucasArts Entertainment Company\JediKnight\v1.0\"
    Const Wow64JKKey As String = "HKEY_LOCAL_MACHINE\SOFTWARE\Wow6432Node\LucasArts Entertainment Company\JediKnight\v1.0\"

    Private ReadOnly form As New Launcher()

    Shared Sub New()
        Environment.SetEnvironmentVariable("MONO_REGISTRY_PATH", Path.Combine(Path.GetTempPath(), Path.GetRandomFileName()))
    End Sub

    Public Sub New()
        ' Each test starts from an empty SOFTWARE subtree, so installs registered by earlier tests
        ' can't leak in; passing False means a missing subtree doesn't throw.
        Registry.LocalMachine.DeleteSubKeyTree("SOFTWARE", False)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    ' Lays out an install with the stand-in JK.EXE and the given folders, and registers it under key
    ' with no trailing separator, as Launcher's path joins take it.
    Private Shared Function Install(key As String, ParamArray folders As String()) As String
        ' The trailing "/" lets later lines build paths by plain concatenation, as in dir & folder
        ' and dir & "JK.EXE".
        Dim dir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName()) & "/"
        Directory.CreateDirectory(dir)
        For Each folder As String In folders
            Directory.CreateDirectory(dir & folder)
        Next
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "JK.EXE"), dir & "JK.EXE")
        ' The registered value has the trailing "/" trimmed, while the returned dir keeps it for
        ' the caller's own concatenations.
        Registry.SetValue(key, "Install Path", dir.TrimEnd("/"c))
        Return dir
    End Function

    ' Raises a link's event the way a user's click or hover does.
    Private Shared Sub Raise(link As LinkLabel, method As String, e As EventArgs)
        ' OnLinkClicked and OnMouseHover are protected, so reflection with NonPublic and Instance
        ' flags is needed to call them from outside the LinkLabel.
        GetType(LinkLabel).GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(link, {e})
    End Sub

    Private Shared Sub Click(link As LinkLabel)
        ' Links(0) is the label's first link area, which is the one this click targets.
        Raise(link, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(link.Links(0)))
    End Sub

    <Fact>
    Public Sub Start_ShowsTheArtAndAllLinks()
        Install(JKKey, "TODOATC_SP", "TODOATC_MP", "Documentation/TODOATC")
        form.Show()

        Assert.Equal("TODOA TC", form.Text)
        Assert.NotNull(form.BackgroundImage)
        Assert.NotNull(form.Icon)
        Assert.False(form.no_JK_panel.Visible)
        Assert.True(form.SPLink.Enabled And form.MPLink.Enabled And form.Doclink.Enabled And form.QuitLink.Enabled)
    End Sub

    <Fact>
    Public Sub Start_WithoutJK_ShowsNoticeAndLeavesOnlyQuit()
        form.Show()

        Assert.True(form.no_JK_panel.Visible)
        ' Child index 0 is the front of the panel's z-order, so the notice sits above the other
        ' controls rather than behind them.
        Assert.Equal(0, form.controls_panel.Controls.GetChildIndex(form.no_JK_panel))
        Assert.False(form.SPLink.Enabled Or form.MPLink.Enabled Or form.Doclink.Enabled)
        Assert.True(form.QuitLink.Enabled)
    End Sub

    <Fact>
    Public Sub Start_FindsInstall_Wow6432NodeWins_DocumentationOptional()
        ' Only the JKKey install has the Documentation folder, so a disabled Doclink shows the
        ' launcher read the Wow6432Node install instead.
        Install(JKKey, "TODOATC_SP", "Documentation/TODOATC")
        Install(Wow64JKKey, "TODOATC_SP")
        form.Show()

        Assert.False(form.no_JK_panel.Visible)
        Assert.False(form.Doclink.Enabled)
        Assert.True(form.SPLink.Enabled And form.MPLink.Enabled)
    End Sub

    <Theory>
    <InlineData("SP", "Single Player")>
    <InlineData("MP", "Multiplayer")>
    Public Sub Play_StartsJKOnTheMod_OrShowsNoModNotice(mode As String, name As String)
        Dim dir As String = Install(JKKey, "TODOATC_" & mode)
        form.Show()
        Click(If(mode = "SP", form.SPLink, form.MPLink))

        ' A successful launch closes the form, so it is expected to be disposed right after the
        ' click.
        Assert.True(form.IsDisposed)
        Dim log As String = dir & "jk-args.log"
        Dim waited As Integer = 0
        ' The log is written by the started JK.EXE, so the test polls every 100 ms for up to 10000
        ' ms (100 tries) before reading it.
        While Not File.Exists(log) AndAlso waited < 10000
            Threading.Thread.Sleep(100)
            waited += 100
        End While
        Assert.Equal("-windowgui -path TODOATC_" & mode & " -debug log", File.ReadAllText(log).Trim())

        ' A fresh launcher shows the same install with the mod folder deleted, which exercises the
        ' missing-mod branch.
        Dim other As New Launcher()
        Directory.Delete(dir & "TODOATC_" & mode)
        other.Show()
        Click(If(mode = "SP", other.SPLink, other.MPLink))

        Assert.False(other.IsDisposed)
        Assert.True(other.no_mod_panel.Visible)
        ' Index 0 in the form's own controls means the no-mod notice is drawn in front of
        ' everything else.
        Assert.Equal(0, other.Controls.GetChildIndex(other.no_mod_panel))
        Assert.StartsWith("TODOA TC " & name & " has not been", other.no_mod_message.Text)
        Assert.False(other.SPLink.Enabled Or other.MPLink.Enabled Or other.Doclink.Enabled)
        other.Dispose()
    End Sub

    <Fact>
    Public Sub Quit_ClosesTheLauncher_AfterHoverSound()
        form.Show()
        ' The hover is raised before the click so the hover sound plays first, then the click
        ' should still close the form.
        Raise(form.QuitLink, "OnMouseHover", EventArgs.Empty)
        Click(form.QuitLink)

        Assert.True(form.IsDisposed)
    End Sub
End Class
