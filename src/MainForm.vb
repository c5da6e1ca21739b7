' Reads a per-user game configuration file, lets the user pick preset values for a fixed set of
' keys, and writes the edited text back. On load the form searches a folder tree for user.cfg and
' reads the whole file into cfgFileData. ReturnScope then pulls out each key's current value, and
' LoadStore maps those values onto radio buttons and text boxes. The Output button rewrites each
' key's value inside cfgFileData with SaveScopeConfig or SaveScopeTB and shows the result in
' tbOutput, and Save writes tbOutput's text to FilePath. Output must run before Save, and both
' need FilePath to have been set during load.
Imports System.IO


Public Class MainForm


    Dim FileName As String = "user.cfg"
    Dim FileName2 As String = "profile.cfg"
    ''' <summary>
    ''' The search root is the Saved Games subfolder under the current user's profile directory,
    ''' which is read from the USERPROFILE environment variable.
    ''' </summary>
    Dim sDir As String = Environ("USERPROFILE") & "\Saved Games\metro exodus"
    ''' <summary>
    ''' The folder that holds user.cfg, as found by ReturnOnePath.
    ''' </summary>
    Dim parentPath As String = ""
    ''' <summary>
    ''' The full path of user.cfg. It stays empty when the file isn't found, and Output and Save
    ''' both test for that.
    ''' </summary>
    Dim FilePath As String = ""
    ''' <summary>
    ''' The whole file text. Output edits this copy in place, so repeated Output clicks build on
    ''' earlier edits.
    ''' </summary>
    Dim cfgFileData As String = ""
    Dim cfgFileDataNew As String = ""

    ''' <summary>
    ''' Each MetroSetting pairs a key search text with its preset values. The key name carries a
    ''' trailing space, so a longer key that starts with the same name isn't matched. An empty
    ''' preset marks a choice the form never writes for that key.
    ''' </summary>
    Dim r_base_fovO As MetroSetting = New MetroSetting(newFindString:="r_base_fov ", newDefaultStore:="60", newUltraStore:="", newLowStore:="", newStore:="", newStoreList:=New List(Of String), newStoreDict:=New Dictionary(Of String, String))
    Dim r_fullscreenO As MetroSetting = New MetroSetting(newFindString:="r_fullscreen ", newDefaultStore:="on", newUltraStore:="", newLowStore:="off", newStore:="", newStoreList:=New List(Of String), newStoreDict:=New Dictionary(Of String, String))
    Dim r_blur_levelO As MetroSetting = New MetroSetting(newFindString:="r_blur_level ", newDefaultStore:="1", newUltraStore:="", newLowStore:="0", newStore:="", newStoreList:=New List(Of String), newStoreDict:=New Dictionary(Of String, String))
    Dim r_game_mblur_scaleO As MetroSetting = New MetroSetting(newFindString:="r_game_mblur_scale ", newDefaultStore:="1.", newUltraStore:="", newLowStore:="0", newStore:="", newStoreList:=New List(Of String), newStoreDict:=New Dictionary(Of String, String))
    Dim sens_borderO As MetroSetting = New MetroSetting(newFindString:="sens_border ", newDefaultStore:="0.5", newUltraStore:="2", newLowStore:="", newStore:="", newStoreList:=New List(Of String), newStoreDict:=New Dictionary(Of String, String))
    Dim mouse_curve_numO As MetroSetting = New MetroSetting(newFindString:="mouse_curve_num ", newDefaultStore:="1", newUltraStore:="0", newLowStore:="", newStore:="", newStoreList:=New List(Of String), newStoreDict:=New Dictionary(Of String, String))
    Dim mouse_curve_coefO As MetroSetting = New MetroSetting(newFindString:="mouse_curve_coef ", newDefaultStore:="70.", newUltraStore:="0", newLowStore:="", newStore:="", newStoreList:=New List(Of String), newStoreDict:=New Dictionary(Of String, String))
    ''' <summary>
    ''' The sens key is prefixed with a line feed so the match is anchored at the start of a line.
    ''' FindString is written back whole, so that line feed is kept.
    ''' </summary>
    Dim sensO As MetroSetting = New MetroSetting(newFindString:=vbLf & "sens ", newDefaultStore:="0.28999999", newUltraStore:="0.59399998", newLowStore:="", newStore:="", newStoreList:=New List(Of String), newStoreDict:=New Dictionary(Of String, String))
    Dim r_terr_displace_enableO As MetroSetting = New MetroSetting(newFindString:="r_terr_displace_enable ", newDefaultStore:="0", newUltraStore:="", newLowStore:="1", newStore:="", newStoreList:=New List(Of String), newStoreDict:=New Dictionary(Of String, String))
    ''' <summary>
    ''' The default and low values are both "0.", so this key never separates the two graphics
    ''' choices; only the other three keys do.
    ''' </summary>
    Dim r_ssaa_autoO As MetroSetting = New MetroSetting(newFindString:="r_ssaa_auto ", newDefaultStore:="0.", newUltraStore:="", newLowStore:="0.", newStore:="", newStoreList:=New List(Of String), newStoreDict:=New Dictionary(Of String, String))
    Dim r_enum_ssaaO As MetroSetting = New MetroSetting(newFindString:="r_enum_ssaa ", newDefaultStore:="10", newUltraStore:="", newLowStore:="0", newStore:="", newStoreList:=New List(Of String), newStoreDict:=New Dictionary(Of String, String))
    Dim r_foliage_shadowsO As MetroSetting = New MetroSetting(newFindString:="r_foliage_shadows ", newDefaultStore:="1", newUltraStore:="", newLowStore:="0", newStore:="", newStoreList:=New List(Of String), newStoreDict:=New Dictionary(Of String, String))
    Dim r_gammaO As MetroSetting = New MetroSetting(newFindString:="r_gamma ", newDefaultStore:="1.", newUltraStore:="1.5", newLowStore:="", newStore:="", newStoreList:=New List(Of String), newStoreDict:=New Dictionary(Of String, String))
    Dim s_dialogs_volumeO As MetroSetting = New MetroSetting(newFindString:="s_dialogs_volume ", newDefaultStore:="1.00", newUltraStore:="", newLowStore:="", newStore:="", newStoreList:=New List(Of String), newStoreDict:=New Dictionary(Of String, String))
    Dim s_effects_volumeO As MetroSetting = New MetroSetting(newFindString:="s_effects_volume ", newDefaultStore:="1.00", newUltraStore:="", newLowStore:="", newStore:="", newStoreList:=New List(Of String), newStoreDict:=New Dictionary(Of String, String))
    Dim s_master_volumeO As MetroSetting = New MetroSetting(newFindString:="s_master_volume ", newDefaultStore:="0.50", newUltraStore:="", newLowStore:="", newStore:="", newStoreList:=New List(Of String), newStoreDict:=New Dictionary(Of String, String))
    Dim s_music_volumeO As MetroSetting = New MetroSetting(newFindString:="s_music_volume ", newDefaultStore:="0.50", newUltraStore:="", newLowStore:="", newStore:="", newStoreList:=New List(Of String), newStoreDict:=New Dictionary(Of String, String))

    ''' <summary>
    ''' Maps each Store value onto the controls by exact string comparison with the presets, so
    ''' "1.0" doesn't match "1.". Where a group matches no preset, this method checks none of its
    ''' buttons.
    ''' </summary>
    Public Function LoadStore()
        tbr_base_fov.Text = r_base_fovO.Store
        If r_fullscreenO.Store = r_fullscreenO.DefaultStore Then
            rbr_fullscreenon.Checked = True
        Else
            rbr_fullscreenoff.Checked = True
        End If
        If r_blur_levelO.Store = r_blur_levelO.DefaultStore And r_game_mblur_scaleO.Store = r_game_mblur_scaleO.DefaultStore Then
            rbblurdefault.Checked = True
        End If
        ' Acceleration counts as on only when all three keys hold their defaults. Any other
        ' combination checks the off button, even values that aren't the off presets.
        If sens_borderO.Store = sens_borderO.DefaultStore And mouse_curve_numO.Store = mouse_curve_numO.DefaultStore And mouse_curve_coefO.Store = mouse_curve_coefO.DefaultStore Then
            rbmouseaccelon.Checked = True
        Else
            rbmouseacceloff.Checked = True
        End If
        ' A sensitivity that equals neither preset checks neither button.
        If sensO.Store = sensO.DefaultStore Then
            rbmousesensdefault.Checked = True
        ElseIf sensO.Store = sensO.UltraStore Then
            rbmousesenshigh.Checked = True
        End If
        If r_terr_displace_enableO.Store = r_terr_displace_enableO.DefaultStore And r_ssaa_autoO.Store = r_ssaa_autoO.DefaultStore And r_enum_ssaaO.Store = r_enum_ssaaO.DefaultStore And r_foliage_shadowsO.Store = r_foliage_shadowsO.DefaultStore Then
            rbgraphicsdefault.Checked = True
        ElseIf r_terr_displace_enableO.Store = r_terr_displace_enableO.LowStore And r_ssaa_autoO.Store = r_ssaa_autoO.LowStore And r_enum_ssaaO.Store = r_enum_ssaaO.LowStore And r_foliage_shadowsO.Store = r_foliage_shadowsO.LowStore Then
            rbgraphicsfix.Checked = True
        End If
        If r_gammaO.Store = r_gammaO.DefaultStore Then
            rbwasheddefault.Checked = True
        End If
        ' Volume values go into the text boxes as raw text, for example "0.50", and are written
        ' back as whatever the box holds.
        tbdv.Text = s_dialogs_volumeO.Store
        tbev.Text = s_effects_volumeO.Store
        tbmv.Text = s_master_volumeO.Store
        tbmusv.Text = s_music_volumeO.Store
    End Function

    ''' <summary>
    ''' Values are read only when user.cfg was found. Otherwise every control stays blank and Output
    ''' and Save report the file as not found.
    ''' </summary>
    Private Sub MainForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' If the search finds nothing, parentPath is empty, the directory check fails and FilePath
        ' stays empty.
        parentPath = ReturnOnePath(FileName, sDir)
        If My.Computer.FileSystem.DirectoryExists(parentPath) Then
            FilePath = DirSearchFile(parentPath, FileName)
        End If
        If FilePath <> "" Then
            OpenFile(FilePath, "cfg")

            ' Each value is the text between its key and the next CRLF. The file must use CRLF
            ' line ends and contain every key, or ReturnScope throws for that key.
            r_base_fovO.Store = ReturnScope(cfgFileData, r_base_fovO.FindString, vbCrLf)
            r_base_fovO.Store = r_base_fovO.Store.Substring(0, r_base_fovO.Store.Length)
            r_fullscreenO.Store = ReturnScope(cfgFileData, r_fullscreenO.FindString, vbCrLf)
            r_blur_levelO.Store = ReturnScope(cfgFileData, r_blur_levelO.FindString, vbCrLf)
            r_game_mblur_scaleO.Store = ReturnScope(cfgFileData, r_game_mblur_scaleO.FindString, vbCrLf)
            sens_borderO.Store = ReturnScope(cfgFileData, sens_borderO.FindString, vbCrLf)
            mouse_curve_numO.Store = ReturnScope(cfgFileData, mouse_curve_numO.FindString, vbCrLf)
            mouse_curve_coefO.Store = ReturnScope(cfgFileData, mouse_curve_coefO.FindString, vbCrLf)
            sensO.Store = ReturnScope(cfgFileData, sensO.FindString, vbCrLf)
            r_terr_displace_enableO.Store = ReturnScope(cfgFileData, r_terr_displace_enableO.FindString, vbCrLf)
            r_ssaa_autoO.Store = ReturnScope(cfgFileData, r_ssaa_autoO.FindString, vbCrLf)
            r_enum_ssaaO.Store = ReturnScope(cfgFileData, r_enum_ssaaO.FindString, vbCrLf)
            r_foliage_shadowsO.Store = ReturnScope(cfgFileData, r_foliage_shadowsO.FindString, vbCrLf)
            r_gammaO.Store = ReturnScope(cfgFileData, r_gammaO.FindString, vbCrLf)
            s_dialogs_volumeO.Store = ReturnScope(cfgFileData, s_dialogs_volumeO.FindString, vbCrLf)
            s_effects_volumeO.Store = ReturnScope(cfgFileData, s_effects_volumeO.FindString, vbCrLf)
            s_master_volumeO.Store = ReturnScope(cfgFileData, s_master_volumeO.FindString, vbCrLf)
            s_music_volumeO.Store = ReturnScope(cfgFileData, s_music_volumeO.FindString, vbCrLf)

            LoadStore()
        End If
    End Sub

    Function ReturnOnePath(fileName As String, rootFolderPath As String)
        ' Searches the whole tree under the sDir field.
        Dim paths As List(Of String) = FindFilePathsByFileName(fileName, sDir)
        Dim parentPath As String = ""
        ' Paths containing "backup" anywhere are skipped. If several remain, the last one
        ' enumerated wins, and if none remain the result is "".
        For Each path As String In paths
            If Not path.Contains("backup") Then
                parentPath = path.Substring(0, path.Length - fileName.Length - 1)
            End If

        Next

        Return parentPath
    End Function

    ''' <summary>
    ''' Searches depth-first: it checks rootFolderPath itself, then recurses into each subfolder, so
    ''' a parent folder's match comes before its children's matches.
    ''' </summary>
    Private Function FindFilePathsByFileName(fileName As String, rootFolderPath As String) As List(Of String)
        Dim filePaths As New List(Of String)()
        Try
            Dim currentFilePath As String = Path.Combine(rootFolderPath, fileName)
            If File.Exists(currentFilePath) Then
                filePaths.Add(currentFilePath)
            End If
            For Each subDirectory As String In Directory.EnumerateDirectories(rootFolderPath)
                filePaths.AddRange(FindFilePathsByFileName(fileName, subDirectory))
            Next
        Catch ex As Exception
            ' Handle any exceptions that occur during the search
        End Try
        Return filePaths
    End Function

    ''' <summary>
    ''' Looks only in the top level of sDir, with FileName as the search pattern. Matches are
    ''' appended into one string, so the result is the full path when exactly one file matches and
    ''' "" when none matches or the folder is missing.
    ''' </summary>
    Function DirSearchFile(ByVal sDir As String, ByVal FileName As String)
        Dim FilePathGet As String = ""
        If (IO.Directory.Exists(sDir)) Then
            For Each f In My.Computer.FileSystem.GetFiles(sDir, FileIO.SearchOption.SearchTopLevelOnly, FileName)
                FilePathGet += f
            Next
        End If
        Return FilePathGet
    End Function

    ''' <summary>
    ''' Loads the whole file into cfgFileData. "txt" and "cfg" read the same way, and any other
    ''' fileString reads nothing. A missing file shows a message and leaves cfgFileData unchanged.
    ''' </summary>
    Function OpenFile(FilePath As String, fileString As String)

        If CheckFileExists(FilePath) Then
            If fileString = "txt" Then
                Dim StreamReader As StreamReader = New StreamReader(FilePath)
                cfgFileData = StreamReader.ReadToEnd
                StreamReader.Close()
            ElseIf fileString = "cfg" Then
                Dim StreamReader As StreamReader = New StreamReader(FilePath)
                cfgFileData = StreamReader.ReadToEnd
                StreamReader.Close()
            End If
        Else
            MsgBox(FilePath + " file does not exist!")
        End If
    End Function

    Function CheckFileExists(FilePath As String)
        Dim DirPath As String = ""
        Dim DirExist As Boolean = False
        ' Dir returns the matched file name, or an empty string when nothing matches, which the
        ' test below relies on.
        DirPath = Dir(FilePath)

        If DirPath = "" Then
            DirExist = False
        Else
            DirExist = True
        End If

        Return DirExist
    End Function

    ''' <summary>
    ''' Clears the read-only attribute so the StreamWriter in btnSave can open the file for writing.
    ''' </summary>
    Function removereadonly(FilePath As String)
        Dim fileInfo = My.Computer.FileSystem.GetFileInfo(FilePath)
        fileInfo.IsReadOnly = False
        fileInfo.Attributes = fileInfo.Attributes
    End Function
    ''' <summary>
    ''' Sets the read-only attribute again once saving is done.
    ''' </summary>
    Function addreadonly(FilePath As String)
        Dim fileInfo = My.Computer.FileSystem.GetFileInfo(FilePath)
        fileInfo.IsReadOnly = True
        fileInfo.Attributes = fileInfo.Attributes
    End Function


    ''' <summary>
    ''' Returns the text after the first occurrence of findstring1, up to the next findstring2 after
    ''' it. For example, in "r_gamma 1.\r\n" the start is the key's index plus 8 and the end is the
    ''' CRLF's index, which gives "1.". If either string isn't found, an index becomes -1 and the
    ''' call throws ArgumentOutOfRangeException.
    ''' </summary>
    Function ReturnScope(filedata As String, findstring1 As String, findstring2 As String)
        Dim returnstring As String = ""
        returnstring = filedata.Substring(filedata.IndexOf(findstring1) + findstring1.Length, filedata.IndexOf(findstring2, filedata.IndexOf(findstring1)) - (filedata.IndexOf(findstring1) + findstring1.Length))
        Return returnstring
    End Function

    Private Sub btnOutput_Click(sender As Object, e As EventArgs) Handles btnOutput.Click
        ' Without a found file, cfgFileData holds no config text to edit.
        If FilePath = "" Then
            MsgBox(FileName + " not found.")
            Exit Sub
        End If
        SaveScopeTB(cfgFileData, r_base_fovO, tbr_base_fov, r_base_fovO.FindString, vbCrLf)

        ' In each group only the checked button's preset is written. With no button checked, the
        ' group's keys keep their current text.
        If rbr_fullscreenon.Checked Then

            SaveScopeConfig(cfgFileData, r_fullscreenO, r_fullscreenO.DefaultStore, r_fullscreenO.FindString, vbCrLf)

        ElseIf rbr_fullscreenoff.Checked Then

            SaveScopeConfig(cfgFileData, r_fullscreenO, r_fullscreenO.LowStore, r_fullscreenO.FindString, vbCrLf)

        End If

        If rbblurdefault.Checked Then

            SaveScopeConfig(cfgFileData, r_blur_levelO, r_blur_levelO.DefaultStore, r_blur_levelO.FindString, vbCrLf)
            SaveScopeConfig(cfgFileData, r_game_mblur_scaleO, r_game_mblur_scaleO.DefaultStore, r_game_mblur_scaleO.FindString, vbCrLf)

        ElseIf rbbluroff.Checked Then

            SaveScopeConfig(cfgFileData, r_blur_levelO, r_blur_levelO.LowStore, r_blur_levelO.FindString, vbCrLf)
            SaveScopeConfig(cfgFileData, r_game_mblur_scaleO, r_game_mblur_scaleO.LowStore, r_game_mblur_scaleO.FindString, vbCrLf)

        End If

        If rbmouseaccelon.Checked Then

            SaveScopeConfig(cfgFileData, sens_borderO, sens_borderO.DefaultStore, sens_borderO.FindString, vbCrLf)
            SaveScopeConfig(cfgFileData, mouse_curve_numO, mouse_curve_numO.DefaultStore, mouse_curve_numO.FindString, vbCrLf)
            SaveScopeConfig(cfgFileData, mouse_curve_coefO, mouse_curve_coefO.DefaultStore, mouse_curve_coefO.FindString, vbCrLf)

        ElseIf rbmouseacceloff.Checked Then

            ' Turning acceleration off writes the UltraStore presets for all three keys.
            SaveScopeConfig(cfgFileData, sens_borderO, sens_borderO.UltraStore, sens_borderO.FindString, vbCrLf)
            SaveScopeConfig(cfgFileData, mouse_curve_numO, mouse_curve_numO.UltraStore, mouse_curve_numO.FindString, vbCrLf)
            SaveScopeConfig(cfgFileData, mouse_curve_coefO, mouse_curve_coefO.UltraStore, mouse_curve_coefO.FindString, vbCrLf)

        End If
        If rbmousesensdefault.Checked Then

            SaveScopeConfig(cfgFileData, sensO, sensO.DefaultStore, sensO.FindString, vbCrLf)

        ElseIf rbmousesenshigh.Checked Then

            SaveScopeConfig(cfgFileData, sensO, sensO.UltraStore, sensO.FindString, vbCrLf)

        End If

        If rbgraphicsdefault.Checked Then

            SaveScopeConfig(cfgFileData, r_terr_displace_enableO, r_terr_displace_enableO.DefaultStore, r_terr_displace_enableO.FindString, vbCrLf)
            SaveScopeConfig(cfgFileData, r_ssaa_autoO, r_ssaa_autoO.DefaultStore, r_ssaa_autoO.FindString, vbCrLf)
            SaveScopeConfig(cfgFileData, r_enum_ssaaO, r_enum_ssaaO.DefaultStore, r_enum_ssaaO.FindString, vbCrLf)
            SaveScopeConfig(cfgFileData, r_foliage_shadowsO, r_foliage_shadowsO.DefaultStore, r_foliage_shadowsO.FindString, vbCrLf)

        ElseIf rbgraphicsfix.Checked Then

            SaveScopeConfig(cfgFileData, r_terr_displace_enableO, r_terr_displace_enableO.LowStore, r_terr_displace_enableO.FindString, vbCrLf)
            SaveScopeConfig(cfgFileData, r_ssaa_autoO, r_ssaa_autoO.LowStore, r_ssaa_autoO.FindString, vbCrLf)
            SaveScopeConfig(cfgFileData, r_enum_ssaaO, r_enum_ssaaO.LowStore, r_enum_ssaaO.FindString, vbCrLf)
            SaveScopeConfig(cfgFileData, r_foliage_shadowsO, r_foliage_shadowsO.LowStore, r_foliage_shadowsO.FindString, vbCrLf)

        End If

        If rbwasheddefault.Checked Then

            SaveScopeConfig(cfgFileData, r_gammaO, r_gammaO.DefaultStore, r_gammaO.FindString, vbCrLf)

        ElseIf rbwashedfix.Checked Then

            SaveScopeConfig(cfgFileData, r_gammaO, r_gammaO.UltraStore, r_gammaO.FindString, vbCrLf)

        End If

        SaveScopeTB(cfgFileData, s_dialogs_volumeO, tbdv, s_dialogs_volumeO.FindString, vbCrLf)
        SaveScopeTB(cfgFileData, s_effects_volumeO, tbev, s_effects_volumeO.FindString, vbCrLf)
        SaveScopeTB(cfgFileData, s_master_volumeO, tbmv, s_master_volumeO.FindString, vbCrLf)
        SaveScopeTB(cfgFileData, s_music_volumeO, tbmusv, s_music_volumeO.FindString, vbCrLf)

        ' The output box shows the full edited text. Save writes whatever this box holds,
        ' including any manual edits.
        tbOutput.Text = cfgFileData
        lblStatus.Text = "STATUS: Settings outputted."

    End Sub

    ''' <summary>
    ''' Rebuilds the text as everything before the key, then FindString plus the new value, then
    ''' everything from the next findstring2 on, so only the value changes. For example, "r_gamma
    ''' 1.\r\n" with rb "1.5" becomes "r_gamma 1.5\r\n". The result goes straight into the
    ''' cfgFileData field, and every caller passes that field. A missing key throws, as in
    ''' ReturnScope.
    ''' </summary>
    Function SaveScopeConfig(ByRef filedata As String, ws As MetroSetting, rb As String, findstring1 As String, findstring2 As String)
        Dim prefindscope As String = filedata.Substring(0, filedata.IndexOf(findstring1))
        Dim postfindscope As String = filedata.Substring(filedata.IndexOf(findstring2, filedata.IndexOf(findstring1)))
        Dim inbetweenscope As String = ws.FindString + rb

        cfgFileDataNew = prefindscope + inbetweenscope + postfindscope
        cfgFileData = cfgFileDataNew
    End Function

    ''' <summary>
    ''' Does the same splice as SaveScopeConfig, but inserts the text box text as it is. Nothing
    ''' checks that text, so a line break typed into the box ends up in the file.
    ''' </summary>
    Function SaveScopeTB(ByRef filedata As String, a As MetroSetting, atb As TextBox, findstring1 As String, findstring2 As String)
        Dim prefindscope As String = filedata.Substring(0, filedata.IndexOf(findstring1))
        Dim postfindscope As String = filedata.Substring(filedata.IndexOf(findstring2, filedata.IndexOf(findstring1)))
        Dim inbetweenscope As String = a.FindString + atb.Text

        cfgFileDataNew = prefindscope + inbetweenscope + postfindscope
        cfgFileData = cfgFileDataNew
    End Function

    ''' <summary>
    ''' Save needs both a found file and non-empty output text. It replaces the file's whole
    ''' contents with tbOutput's text.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If FilePath <> "" Then
            If tbOutput.Text <> "" Then
                removereadonly(FilePath)

                ' StreamWriter with a path overwrites the file and writes UTF-8.
                Dim StreamWriter As IO.StreamWriter = New IO.StreamWriter(FilePath)
                StreamWriter.Write(tbOutput.Text)
                StreamWriter.Close()

                ' Leaves the file read-only again, so each later save relies on removereadonly
                ' running first.
                addreadonly(FilePath)
                lblStatus.Text = "STATUS: SAVED!"
            Else
                MsgBox("Textbox is empty. Click Output button first.")
            End If

        Else
            MsgBox(FileName + " not found.")
        End If
    End Sub

    ''' <summary>
    ''' Opens a web page with the system's default handler.
    ''' </summary>
    Private Sub llBELVILOR_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llBELVILOR.LinkClicked
        System.Diagnostics.Process.Start("https://videos.example/channel/creator")
    End Sub

    ''' <summary>
    ''' Opens a web page with the system's default handler.
    ''' </summary>
    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        System.Diagnostics.Process.Start("https://creator.example/donate/")
    End Sub


    ''' <summary>
    ''' Holds one key's search text, its preset values and, in Store, the value read from the file
    ''' during load.
    ''' </summary>
    Public Class MetroSetting

        Public Sub New(newFindString As String, newDefaultStore As String, newUltraStore As String, newLowStore As String, newStore As String, newStoreList As List(Of String), newStoreDict As Dictionary(Of String, String))
            FindString = newFindString
            DefaultStore = newDefaultStore
            UltraStore = newUltraStore
            LowStore = newLowStore
            Store = newStore
            StoreList = newStoreList
            StoreDict = newStoreDict
        End Sub

        Public Property FindString As String

        Public Property DefaultStore As String

        Public Property UltraStore As String

        Public Property LowStore As String

        Public Property Store As String

        Public Property StoreList As List(Of String)

        Public Property StoreDict As Dictionary(Of String, String)
    End Class

End Class
