''' <summary>
''' Test helper: a fresh copy of the account store database that the build made, for one test, and
''' the main window shown as the program starts it.
''' </summary>
Public Module Store
    ''' <summary>Points |DataDirectory| at a new folder holding a fresh copy of AccountStore.mdb.</summary>
    Public Function Fresh() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "eam-test-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        File.Copy(Path.Combine(Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly().Location), "AccountStore.mdb"), Path.Combine(folder, "AccountStore.mdb"))
        AppDomain.CurrentDomain.SetData("DataDirectory", folder)
        Return folder
    End Function

    ''' <summary>Shows the main window, answering the free version notice that comes first.</summary>
    Public Function ShowMain() As Form1
        If Not Run(Function() Global.ExtractAnyMail.My.MyProject.Forms.Form1.Visible) Then
            Post(Sub() Global.ExtractAnyMail.My.MyProject.Forms.Form1.Show())
            Dim notice As Form = WaitForm(Of FreeVersionNotification)()
            Run(Sub() Click(notice, "Continue Using Free Version"))
            WaitUntil(Function() Global.ExtractAnyMail.My.MyProject.Forms.Form1.Visible)
        End If
        Return Main
    End Function

    ''' <summary>Closes the main window; the next ShowMain starts a new one.</summary>
    Public Sub CloseMain()
        Run(Sub() If Global.ExtractAnyMail.My.MyProject.Forms.Form1.Visible Then Global.ExtractAnyMail.My.MyProject.Forms.Form1.Close())
    End Sub
End Module
