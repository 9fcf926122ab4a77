Imports System.IO

''' <summary>
''' Makes sure the config folder holds what the browser reads on start, so a first start (or a
''' folder someone cleared) runs without errors.
''' </summary>
Module InstallationValidator

    Public Sub ValidateInstallation(owner As MainApplication, hasLoadedSettings As Boolean)
        Dim dir As String = Constants.GLOBAL_CONF_FOLDER
        For Each d As String In {"", "\UserScripts", "\OnApps", "\Offline"}
            Directory.CreateDirectory(dir & d)
        Next
        ' Files read with LineInput need one (empty) line; the downloads lists start empty.
        For Each f As String In {"savedTabs.ini", "aliases.ini"}
            If Not File.Exists(dir & "\" & f) Then File.WriteAllText(dir & "\" & f, vbCrLf)
        Next
        For Each f As String In {"dls_name.ini", "dls_url.ini", "dls_size.ini", "dls_path.ini", "dls_started.ini"}
            If Not File.Exists(dir & "\" & f) Then File.WriteAllText(dir & "\" & f, "")
        Next
        ' Eight empty top-site slots, one "N=" line each, as the new tab page reads them.
        Dim slots As String = String.Join(vbCrLf, {"0=", "1=", "2=", "3=", "4=", "5=", "6=", "7="})
        For Each f As String In {"topSites.ini", "topSites_names.ini"}
            If Not File.Exists(dir & "\" & f) Then File.WriteAllText(dir & "\" & f, slots)
        Next
        If Not hasLoadedSettings OrElse Not File.Exists(dir & "\new_tab.html") Then owner.resaveNewTabPage()
        If Not hasLoadedSettings OrElse Not File.Exists(dir & "\private_mode_browsing.html") Then owner.resavePrivateModePage()
    End Sub
End Module
