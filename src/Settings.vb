' Edits the application's stored connection, mail-fetch and proxy preferences through a form of
' DotNetBar controls. On load, each My.Settings value is copied into its control. ButtonX3 refills
' the controls with fixed defaults, ButtonX1 closes the form, and ButtonX2 checks the controls and
' then writes them back to My.Settings. The controls hold the only working copy, so edits and
' defaults reach My.Settings only through ButtonX2. All checks finish before any value is written,
' so a refused save leaves every stored setting as it was.
Imports DevComponents.DotNetBar, DevComponents.Editors

Public Class Settings

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        ' The defaults only change the controls; closing with ButtonX1 afterwards leaves
        ' My.Settings unchanged, and ButtonX2 must be pressed to keep them.
        IntegerInput1.Value = 30 'Connect timeout
        IntegerInput2.Value = 30 ' Read
        IntegerInput4.Value = 10  'Mail to read
        IntegerInput5.Value = 10

        CheckBoxX1.Checked = True 'Process Log
        CheckBoxX2.Checked = True 'Process Only Header
        CheckBoxX4.Checked = True ' Automatic connection 
        CheckBoxX3.Checked = False 'Http Proxy
        ' With the proxy and its authentication unchecked, the empty address, port 0 and empty
        ' credentials pass the save without any check.
        TextBoxX1.Text = ""
        IntegerInput3.Value = 0
        CheckBoxX5.Checked = False
        TextBoxX2.Text = ""
        TextBoxX3.Text = ""
        MsgBox("Factory settings loaded.")
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' Closes without writing anything, so every change made in the form since it loaded is
        ' dropped.
        Me.Close()
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        If CheckBoxX5.Checked = True Then
            ' Reached only when authentication is ticked; either an empty user name or an empty
            ' password is enough to refuse the whole save.
            If (TextBoxX2.Text IsNot Nothing AndAlso String.IsNullOrEmpty(TextBoxX2.Text)) Or (TextBoxX3.Text IsNot Nothing AndAlso String.IsNullOrEmpty(TextBoxX3.Text)) Then
                MsgBox("Please enter your Proxy username and proxy password as you checked Authentication Needed. You can also uncheck Authentication Needed.")
                Exit Sub
            End If
        End If

        ' 1. Connection time
        If IntegerInput1.Value <= 0 Then
            MsgBox("Connection timeout must be greater than 0 seconds.")
            Exit Sub
        End If
        ' 2. READ Time
        If IntegerInput2.Value <= 0 Then
            MsgBox("Read timeout must be greater than 0 seconds.")
            Exit Sub
        End If
        ' Reached only after every check has passed; the mail count, reconnection count, proxy
        ' address and port are stored without any range check.
        My.Settings.connectiontimeout = IntegerInput1.Value 'Connect timeout
        My.Settings.readtimeout = IntegerInput2.Value ' Read
        My.Settings.mailstofetch = IntegerInput4.Value  'Mail to read
        My.Settings.reconnectionattemptnum = IntegerInput5.Value
        My.Settings.Processlog = CheckBoxX1.Checked 'Process Log
        My.Settings.processheader = CheckBoxX2.Checked 'Process Only Header
        My.Settings.Automatic = CheckBoxX4.Checked ' Automatic connection 
        My.Settings.proxy = CheckBoxX3.Checked 'Http Proxy
        My.Settings.proxyaddress = TextBoxX1.Text
        My.Settings.proxyport = IntegerInput3.Value
        My.Settings.proxyauth = CheckBoxX5.Checked
        My.Settings.ProxyUser = TextBoxX2.Text
        My.Settings.ProxyPass = TextBoxX3.Text
        My.Settings.mailstofetch = IntegerInput4.Value
        MsgBox("Settings saved.")
        Me.Close()
    End Sub

    Private Sub Settings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        IntegerInput1.Value = My.Settings.connectiontimeout
        IntegerInput2.Value = My.Settings.readtimeout
        IntegerInput4.Value = My.Settings.mailstofetch
        IntegerInput5.Value = My.Settings.reconnectionattemptnum
        CheckBoxX1.Checked = My.Settings.Processlog
        CheckBoxX2.Checked = My.Settings.processheader
        CheckBoxX4.Checked = My.Settings.Automatic
        CheckBoxX3.Checked = My.Settings.proxy
        TextBoxX1.Text = My.Settings.proxyaddress
        IntegerInput3.Value = My.Settings.proxyport
        TextBoxX2.Text = My.Settings.ProxyUser
        TextBoxX3.Text = My.Settings.ProxyPass
        ' Reads the same settings that ButtonX2 writes, so reopening the form shows the last saved
        ' values.
        CheckBoxX5.Checked = My.Settings.proxyauth

    End Sub
End Class
