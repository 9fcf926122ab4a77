Public Class WindowAPI
	Private curTab As BrowserApplication
	Public Sub New(tab As BrowserApplication)
		curTab = tab
	End Sub
	''' <summary>
	''' Names are matched exactly and case-sensitively with String.Equals; a Nothing name throws,
	''' and an unknown name does nothing. Every path returns Nothing.
	''' </summary>
	Public Function showInstance(instance As String)
		If instance.Equals("newWindow") Then
			Functions.startProcess(Application.StartupPath + "\Polarity.exe")
			Return Nothing
		End If
		If instance.Equals("favorites") Then
			MainApplication.toggleMenu(False)
			' Invoke runs the tab addition on the thread that owns curTab.
			curTab.Invoke(Sub()
							  ' Passing TabCount as the index appends the tab; with three tabs
							  ' open it lands at index 3, after the last.
							  MainApplication.TabContainer.AddTab("polarity://bookmarks", True, MainApplication.TabContainer.TabCount)
						  End Sub)
			Return Nothing
		End If
		If instance.Equals("history") Then
			MainApplication.toggleMenu(False)
			MainApplication.TabContainer.AddTab("polarity://history", True, MainApplication.TabContainer.TabCount)
			Return Nothing
		End If
		If instance.Equals("cookies") Then
			MainApplication.toggleMenu(False)
			MainApplication.TabContainer.AddTab("polarity://cookies", True, MainApplication.TabContainer.TabCount)
			Return Nothing
		End If
		If instance.Equals("downloads") Then
			MainApplication.toggleMenu(False)
			MainApplication.TabContainer.AddTab("polarity://downloads", True, MainApplication.TabContainer.TabCount)
			Return Nothing
		End If
		If instance.Equals("developer") Then
			' The explorer is built around the calling tab.
			Dim devEx As Document_Explorer = New Document_Explorer(curTab)
			devEx.Show()
			Return Nothing
		End If
		If instance.Equals("share") Then
			MainApplication.shareFb()
			Return Nothing
		End If
		If instance.Equals("settings") Then
			MainApplication.TabContainer.AddTab("polarity://settings", True, MainApplication.TabContainer.TabCount)
			Return Nothing
		End If
		If instance.Equals("appsandext") Then
			Extensions.Show()
			Return Nothing
		End If
		If instance.Equals("topsites") Then
			curTab.Invoke(Sub()
							  TopSites.Show()
						  End Sub)
			Return Nothing
		End If
		Return Nothing
	End Function
End Class
