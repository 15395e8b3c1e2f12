''' <summary>
''' Settings and Register, opened from the main window's Tools tab as a user would.
''' </summary>
Public Class SettingsRegisterTests
    Private ReadOnly Property Stored As Global.ExtractAnyMail.My.MySettings
        Get
            Return Global.ExtractAnyMail.My.MySettings.Default
        End Get
    End Property

    ''' <summary>Clicks a Tools tab button of the main window and waits for the dialog it opens.</summary>
    Private Function Open(Of T As Form)(ByVal button As Func(Of Form1, Button)) As T
        Dim main As Form1 = ShowMain()
        Run(Sub() main.RibbonControl1.SelectedRibbonTabItem = main.RibbonTabItem2)
        Post(Sub() button(main).PerformClick())
        Return WaitForm(Of T)()
    End Function

    ''' <summary>Clicks a button that answers with a message box and returns the message.</summary>
    Private Function Press(ByVal button As Button, Optional ByVal seconds As Integer = 30) As String
        Post(Sub() button.PerformClick())
        WaitForm(Function(f) f.GetType().Name = "MessageBoxForm", seconds)
        Return Answer()
    End Function

    ''' <summary>Stands for a restart: the program saves My.Settings on exit, the next start reads them.</summary>
    Private Sub Restart()
        Assert.True(Global.ExtractAnyMail.My.MyProject.Application.SaveMySettingsOnExit)
        Stored.Save()
        Stored.Reload()
    End Sub

    ''' <summary>Closes what a failed test left open, then stores the factory settings.</summary>
    Private Sub RestoreFactory()
        For Each f As Form In Run(Function() Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).Reverse().ToList())
            Run(Sub() f.Close())
        Next
        Stored.Reset()
        Stored.Save()
    End Sub

    <Fact>
    Public Sub SettingsOpenWithStoredValuesFactoryFillsAndSaveAndCloseStores()
        Try
            Stored.connectiontimeout = 45 : Stored.readtimeout = 50 : Stored.mailstofetch = 40
            Stored.reconnectionattemptnum = 5 : Stored.Processlog = False : Stored.processheader = False
            Stored.Automatic = False : Stored.proxy = True : Stored.proxyaddress = "proxy.test"
            Stored.proxyport = 8080 : Stored.proxyauth = True : Stored.ProxyUser = "puser" : Stored.ProxyPass = "ppass"
            Restart()

            Dim s As Settings = Open(Of Settings)(Function(m) m.ButtonItem2)
            Run(Sub()
                    Assert.Equal({45, 50, 40, 5, 8080}, {s.IntegerInput1.Value, s.IntegerInput2.Value, s.IntegerInput4.Value, s.IntegerInput5.Value, s.IntegerInput3.Value})
                    Assert.Equal({False, False, False, True, True}, {s.CheckBoxX1.Checked, s.CheckBoxX2.Checked, s.CheckBoxX4.Checked, s.CheckBoxX3.Checked, s.CheckBoxX5.Checked})
                    Assert.Equal({"proxy.test", "puser", "ppass"}, {s.TextBoxX1.Text, s.TextBoxX2.Text, s.TextBoxX3.Text})
                End Sub)

            Assert.Equal("Factory settings loaded.", Press(s.ButtonX3))
            Run(Sub()
                    Assert.Equal({30, 30, 10, 10, 0}, {s.IntegerInput1.Value, s.IntegerInput2.Value, s.IntegerInput4.Value, s.IntegerInput5.Value, s.IntegerInput3.Value})
                    Assert.Equal({True, True, True, False, False}, {s.CheckBoxX1.Checked, s.CheckBoxX2.Checked, s.CheckBoxX4.Checked, s.CheckBoxX3.Checked, s.CheckBoxX5.Checked})
                    Assert.Equal({"", "", ""}, {s.TextBoxX1.Text, s.TextBoxX2.Text, s.TextBoxX3.Text})
                    s.IntegerInput2.Value = 25
                End Sub)
            Assert.Equal(45, Stored.connectiontimeout)

            Assert.Equal("Settings saved.", Press(s.ButtonX2))
            WaitUntil(Function() Not s.Visible)
            Restart()
            Assert.Equal({30, 25, 10, 10, 0}, {Stored.connectiontimeout, Stored.readtimeout, Stored.mailstofetch, Stored.reconnectionattemptnum, Stored.proxyport})
            Assert.Equal({True, True, True, False, False}, {Stored.Processlog, Stored.processheader, Stored.Automatic, Stored.proxy, Stored.proxyauth})
            Assert.Equal({"", "", ""}, {Stored.proxyaddress, Stored.ProxyUser, Stored.ProxyPass})
        Finally
            RestoreFactory()
        End Try
    End Sub

    <Fact>
    Public Sub SettingsRefuseZeroTimeoutsAndAuthenticationWithoutCredentials()
        Try
            Dim before As String() = {Stored.proxyaddress, CStr(Stored.mailstofetch)}
            Dim s As Settings = Open(Of Settings)(Function(m) m.ButtonItem2)
            Dim refused = Sub(change As Action, message As String)
                              Run(Sub()
                                      s.IntegerInput1.Value = 30 : s.IntegerInput2.Value = 30
                                      s.CheckBoxX5.Checked = False : s.TextBoxX2.Text = "" : s.TextBoxX3.Text = ""
                                      s.TextBoxX1.Text = "refused.test" : s.IntegerInput4.Value = 40
                                      change()
                                  End Sub)
                              Assert.Equal(message, Press(s.ButtonX2))
                              Assert.True(Run(Function() s.Visible))
                              Assert.Equal(before, {Stored.proxyaddress, CStr(Stored.mailstofetch)})
                          End Sub
            refused(Sub() s.IntegerInput1.Value = 0, "Connection timeout must be greater than 0 seconds.")
            refused(Sub() s.IntegerInput2.Value = 0, "Read timeout must be greater than 0 seconds.")
            Dim proxyMessage As String = "Please enter your Proxy username and proxy password as you checked Authentication Needed. You can also uncheck Authentication Needed."
            refused(Sub()
                        s.CheckBoxX5.Checked = True : s.TextBoxX2.Text = "puser"
                    End Sub, proxyMessage)
            refused(Sub()
                        s.CheckBoxX5.Checked = True : s.TextBoxX3.Text = "ppass"
                    End Sub, proxyMessage)
            Run(Sub() s.ButtonX1.PerformClick())
            Restart()
            Assert.Equal(before, {Stored.proxyaddress, CStr(Stored.mailstofetch)})
            ' Close dropped the edits: the next opening shows what is stored.
            s = Open(Of Settings)(Function(m) m.ButtonItem2)
            Assert.Equal(before, Run(Function() {s.TextBoxX1.Text, CStr(s.IntegerInput4.Value)}))
            Run(Sub() s.ButtonX1.PerformClick())
        Finally
            RestoreFactory()
        End Try
    End Sub

    <Fact>
    Public Sub RegisterRefusesKeysAndTheProgramStaysFree()
        Try
            Stored.mainllkey = "" : Stored.lickey = ""
            Dim r As Register = Open(Of Register)(Function(m) m.ButtonItem3)
            Run(Sub()
                    Assert.True(r.TextBoxX1.Visible)
                    Assert.True(r.ButtonX1.Visible)
                    Assert.False(r.ButtonX3.Visible)
                    r.TextBoxX1.Text = "ABC1234"
                End Sub)
            Dim invalid As String = "The license key you entered is invalid. Please check again."
            Assert.Equal(invalid, Press(r.ButtonX1))
            Assert.Equal("", Stored.mainllkey)

            ' The licence server cannot be reached from here: it refuses after some seconds.
            Run(Sub() r.TextBoxX1.Text = "ABCD1234")
            Assert.Equal(invalid, Press(r.ButtonX1, 120))
            Assert.True(Run(Function() r.Visible))
            Stored.Reload()
            Assert.NotEqual("", Stored.mainllkey)
            Assert.Equal("ABCD1234", Stored.lickey)
            Assert.False(CheckLicense.Checklicense())
            Run(Sub() r.ButtonX2.PerformClick())
        Finally
            RestoreFactory()
        End Try
    End Sub
End Class
