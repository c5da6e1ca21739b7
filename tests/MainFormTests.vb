' Drives the program's own form on a copy of the sample user.cfg in stubs/.
Public Class MainFormTests
    Implements IDisposable

    ''' <summary>
    ''' Resolved once for all tests by going four directories up from the test binary's base
    ''' directory to the repository's stubs folder.
    ''' </summary>
    Private Shared ReadOnly Stubs As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs"))
    ''' <summary>
    ''' Each test instance gets its own random temp directory as the fake user profile, so tests
    ''' never share or reuse a user.cfg.
    ''' </summary>
    Private ReadOnly Home As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    ''' <summary>
    ''' The tests rely on the form finding user.cfg at this path below USERPROFILE; with withSample
    ''' the copied stubs folder supplies it.
    ''' </summary>
    Private ReadOnly CfgPath As String = Path.Combine(Home, "Saved Games", "metro exodus", "76561190000000001", "user.cfg")
    Private Form As MainForm

    ' Copies the sample (when withSample), lets edit change its user.cfg, and opens the form on it.
    Private Function Open(Optional edit As Func(Of String, String) = Nothing, Optional withSample As Boolean = True) As MainForm
        ' Home is created even without the sample, so USERPROFILE points at an existing but empty
        ' directory.
        Directory.CreateDirectory(Home)
        If withSample Then FileIO.FileSystem.CopyDirectory(Stubs, Home)
        ' An edit needs the copied sample, because it reads CfgPath first and rewrites the whole
        ' file with the returned text.
        If edit IsNot Nothing Then File.WriteAllText(CfgPath, edit(File.ReadAllText(CfgPath)))
        ' Set before the form is constructed, so the form sees the temporary profile instead of
        ' the real one.
        Environment.SetEnvironmentVariable("USERPROFILE", Home)
        Form = New MainForm()
        ' Showing the form lets any Load-time filling run before the tests read the controls.
        Form.Show()
        Return Form
    End Function

    ' Runs click, closes the message box that it shows (Mono's own form) and returns its text.
    Private Shared Function MessageFrom(click As Action) As String
        Dim text As String = Nothing
        ' Tick is raised on the UI thread while the modal box pumps messages, so the handler can
        ' close a box that click is still blocked on.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   ' The snapshot is needed because closing a form changes
                                   ' OpenForms during the loop.
                                   For Each box As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                       ' Any open form other than MainForm counts as the box; if
                                       ' several appear, only the last text read is returned.
                                       If TypeOf box IsNot MainForm Then
                                           text = box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)
                                           box.Close()
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Try
            click()
        Finally
            timer.Stop()
        End Try
        Return text
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Form?.Dispose()
        ' Save leaves the file read-only, so the attribute is cleared before the recursive delete.
        If File.Exists(CfgPath) Then File.SetAttributes(CfgPath, FileAttributes.Normal)
        If Directory.Exists(Home) Then Directory.Delete(Home, True)
    End Sub

    <Fact>
    Public Sub LoadShowsTheProfileFileNotTheBackup()
        Dim f = Open()
        Assert.Equal("75", f.tbr_base_fov.Text)
        Assert.True(f.rbr_fullscreenoff.Checked)
        Assert.False(f.rbr_fullscreenon.Checked)
        Assert.Equal({"0.80", "0.90", "0.70", "0.40"}, {f.tbdv.Text, f.tbev.Text, f.tbmv.Text, f.tbmusv.Text})
        Assert.True(f.rbgraphicsdefault.Checked)
        Assert.True(f.rbmousesensdefault.Checked)
    End Sub

    <Theory>
    <InlineData("r_terr_displace_enable 1", "r_enum_ssaa 0", "r_foliage_shadows 0", "sens 0.59399998", True)>
    <InlineData("r_terr_displace_enable 0", "r_enum_ssaa 0", "r_foliage_shadows 1", "sens 0.5", False)>
    Public Sub LoadChecksAPresetOnlyWhenAllItsValuesMatch(terr As String, ssaa As String, foliage As String, sens As String, isPreset As Boolean)
        ' The vbLf prefix limits the sens match to a line that starts with sens. In the second
        ' row, terr 0 and foliage 1 keep defaults while ssaa 0 takes the fix, so neither graphics
        ' button should be checked.
        Dim f = Open(Function(t) t.Replace("r_terr_displace_enable 0", terr).Replace("r_enum_ssaa 10", ssaa).Replace("r_foliage_shadows 1", foliage).Replace(vbLf & "sens 0.28999999", vbLf & sens))
        Assert.Equal(isPreset, f.rbgraphicsfix.Checked)
        Assert.Equal(isPreset, f.rbmousesenshigh.Checked)
        Assert.False(f.rbgraphicsdefault.Checked)
        Assert.False(f.rbmousesensdefault.Checked)
    End Sub

    <Fact>
    Public Sub OutputChangesExactlyTheChosenLines()
        ' 1.2 is no preset of r_gamma, so neither of its buttons is checked and its line stays.
        Dim f = Open(Function(t) t.Replace("r_gamma 1.", "r_gamma 1.2"))
        Dim before = File.ReadAllText(CfgPath)
        Assert.False(f.rbwasheddefault.Checked Or f.rbwashedfix.Checked)
        f.tbr_base_fov.Text = "90"
        f.rbr_fullscreenon.Checked = True
        f.rbmouseacceloff.Checked = True
        f.rbmousesenshigh.Checked = True
        f.rbgraphicsfix.Checked = True
        f.tbmv.Text = "0.25"
        f.btnOutput.PerformClick()
        ' The expected text is built from the edited file with CRLF separators, so only the chosen
        ' values may differ from the loaded text.
        Dim expected = before.Replace("r_base_fov 75", "r_base_fov 90").Replace("r_fullscreen off", "r_fullscreen on") _
            .Replace("sens_border 0.5", "sens_border 2").Replace("mouse_curve_num 1", "mouse_curve_num 0").Replace("mouse_curve_coef 70.", "mouse_curve_coef 0") _
            .Replace(vbCrLf & "sens 0.28999999" & vbCrLf, vbCrLf & "sens 0.59399998" & vbCrLf) _
            .Replace("r_terr_displace_enable 0", "r_terr_displace_enable 1").Replace("r_enum_ssaa 10", "r_enum_ssaa 0").Replace("r_foliage_shadows 1", "r_foliage_shadows 0") _
            .Replace("s_master_volume 0.70", "s_master_volume 0.25")
        Assert.Equal(expected, f.tbOutput.Text)
        Assert.Equal("STATUS: Settings outputted.", f.lblStatus.Text)
    End Sub

    <Fact>
    Public Sub SaveWritesThePreviewWithHandEditsAndLeavesTheFileReadOnly()
        Dim f = Open()
        f.btnOutput.PerformClick()
        ' Saving twice shows that a second save can overwrite the read-only file it left behind.
        For Each edit In {"r_extra 1", "r_extra 2"}
            f.tbOutput.Text &= edit & vbCrLf
            f.btnSave.PerformClick()
            Assert.Equal(f.tbOutput.Text, File.ReadAllText(CfgPath))
            Assert.True(New FileInfo(CfgPath).IsReadOnly)
            Assert.Equal("STATUS: SAVED!", f.lblStatus.Text)
        Next
    End Sub

    <Fact>
    Public Sub SaveWithAnEmptyPreviewWritesNothing()
        Dim f = Open()
        Dim before = File.ReadAllText(CfgPath)
        Assert.Equal("Textbox is empty. Click Output button first.", MessageFrom(AddressOf f.btnSave.PerformClick))
        Assert.Equal(before, File.ReadAllText(CfgPath))
        ' The file stays writable because nothing was saved.
        Assert.False(New FileInfo(CfgPath).IsReadOnly)
    End Sub

    <Fact>
    Public Sub WithoutUserCfgControlsStayBlankAndOutputAndSaveReportIt()
        Dim f = Open(withSample:=False)
        Assert.Equal("", f.tbr_base_fov.Text)
        Assert.False(f.rbr_fullscreenon.Checked Or f.rbr_fullscreenoff.Checked)
        Assert.Equal("user.cfg not found.", MessageFrom(AddressOf f.btnOutput.PerformClick))
        f.tbOutput.Text = "r_base_fov 90"
        Assert.Equal("user.cfg not found.", MessageFrom(AddressOf f.btnSave.PerformClick))
        ' Neither Output nor Save may create any file or folder in the empty profile.
        Assert.Empty(Directory.GetFileSystemEntries(Home))
    End Sub
End Class
