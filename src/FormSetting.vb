''' <summary>
''' Shows My.Settings in a property grid for editing, restoring the window's saved position and size
''' when it loads and saving them again each time a resize or move ends. Return saves the settings,
''' hides this form and hands control back to FormMain through FormMainLoad. Restart saves and
''' relaunches the whole application.
''' </summary>
Public Class FormSetting
    ''' <summary>
    ''' Prefix for CallModule, which names the running method as "FormSetting.&lt;method&gt;" for
    ''' calls that take a caller name.
    ''' </summary>
    Dim ThisFormName As String = "FormSetting"

    Private Sub FormSetting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim CallModule As String = ThisFormName & "." & System.Reflection.MethodInfo.GetCurrentMethod.Name

        ' Restores the geometry saved by FormSetting_ResizeEnd under keys such as "FormSetting_Left".
        Me.Left = My.Settings(Me.Name & "_Left")
        Me.Top = My.Settings(Me.Name & "_Top")
        Me.Width = My.Settings(Me.Name & "_Width")
        Me.Height = My.Settings(Me.Name & "_Height")
        ' MaximizeBox is only read here; ResizeEnd never writes it back, so its value comes from
        ' the settings alone.
        Me.MaximizeBox = My.Settings(Me.Name & "_MaximizeBox")

        ' The grid edits the live settings object, so a change takes effect in memory at once and
        ' reaches the file only at the next Save.
        PropertyGridSetting.SelectedObject = My.Settings
    End Sub

    Private Sub FormSetting_ResizeEnd(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        Dim CallModule As String = ThisFormName & "." & System.Reflection.MethodInfo.GetCurrentMethod.Name

        My.Settings(Me.Name & "_Left") = Me.Left
        My.Settings(Me.Name & "_Top") = Me.Top
        My.Settings(Me.Name & "_Width") = Me.Width
        My.Settings(Me.Name & "_Height") = Me.Height
        My.Settings.Save()
    End Sub

    Private Sub ButtonReturn_Click(sender As Object, e As EventArgs) Handles ButtonReturn.Click
        Dim CallModule As String = ThisFormName & "." & System.Reflection.MethodInfo.GetCurrentMethod.Name
        ' Saves before handing back to FormMain, so edits made in the grid are on disk.
        My.Settings.Save()
        Me.Hide()
        FormMain.FormMainLoad(CallModule)
    End Sub

    ''' <summary>
    ''' Restarts as RadioButtonFolderUpdate does, so FormMain_Load reads the saved settings anew.
    ''' </summary>
    Private Sub ButtonReStart_Click(sender As Object, e As EventArgs) Handles ButtonReStart.Click
        Dim CallModule As String = ThisFormName & "." & System.Reflection.MethodInfo.GetCurrentMethod.Name
        My.Settings.Save()
        ' The End after Restart stops this process at once, so no further code runs while the new
        ' instance starts.
        Application.Restart()
        End
    End Sub

End Class
