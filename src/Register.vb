Imports System.Management.ManagementObjectSearcher

Public Class Register

    ''' <summary>
    ''' Returns the MacAddress of the first adapter configuration whose IPEnabled is true, because
    ''' the empty check stops later adapters from replacing it; if no adapter is IP-enabled, the
    ''' result stays an empty string.
    ''' </summary>
    Function getMacAddress() As String
        Dim mode = "Win32_NetworkAdapterConfiguration"
        Dim macAddress As String = String.Empty
        Dim mc As New System.Management.ManagementClass(mode)


        Dim moc As System.Management.ManagementObjectCollection = mc.GetInstances()

        For Each mo As System.Management.ManagementObject In moc
            ' And evaluates both sides, so IPEnabled is read for every adapter even after an
            ' address has been found.
            If macAddress = String.Empty And CBool(mo.Properties("IPEnabled").Value) Then
                macAddress = mo.Properties("MacAddress").Value.ToString()
            End If
        Next
        getMacAddress = macAddress
    End Function
    ''' <summary>
    ''' Builds the machine key from four parts: the processor id, the literal "bios" when any BIOS
    ''' instance exists, the baseboard Product, then the MAC address.
    ''' </summary>
    Function getcomputerkey() As String
        Dim processID As String = ""
        Dim motherbordId As String = ""
        Dim biosid As String = ""
        Dim finalID As String = ""
        'Processorid
        Dim mos As New Management.ManagementObjectSearcher("Select *from Win32_Processor")
        Dim mocs As Management.ManagementObjectCollection = mos.Get()

        Dim moc As Management.ManagementObject = New Management.ManagementObject


        ' A later instance replaces the value only while it is still empty, so the first non-empty
        ' ProcessorId wins.
        For Each moc In mocs
            If processID = String.Empty Then
                processID = moc.Properties("ProcessorId").Value.ToString
            End If
        Next
        mos = New Management.ManagementObjectSearcher("Select *from Win32_BIOS")
        mocs = mos.Get()


        For Each moc In mocs
            If biosid = String.Empty Then
                biosid = "bios"
            End If
        Next
        mos = New Management.ManagementObjectSearcher("Select *from Win32_BaseBoard")
        mocs = mos.Get()


        ' Only the board's Product name is used, taken from the first instance that gives a
        ' non-empty one.
        For Each moc In mocs
            If motherbordId = String.Empty Then
                motherbordId = moc.Properties("Product").Value.ToString
            End If
        Next

        ' The order of the parts decides the key, and that key is saved and checked against the
        ' license, so reordering the parts or changing one of them changes the key on every
        ' machine.
        finalID = processID + biosid + motherbordId + getMacAddress()
        ' Removing colons drops the MAC separators, so a MAC of the form xx:xx:xx contributes six
        ' characters to the key instead of eight.
        finalID = finalID.Replace(":", "")
        Return finalID
    End Function
    Private Sub Register_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' A licensed install hides the key entry and purchase link and shows the unregister
        ' button; otherwise the entry controls are shown.
        If CheckLicense.Checklicense() Then
            LabelX1.Visible = False
            LabelX2.Text = "Thank you. You are using Full Version."
            TextBoxX1.Visible = False
            ButtonX2.Text = "Close"
            ButtonX1.Visible = False
            LinkLabel1.Visible = False
            ButtonX3.Visible = True


        Else
            TextBoxX1.Visible = True
            LabelX1.Visible = True
            ButtonX1.Visible = True
            ButtonX3.Visible = False

        End If
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("http://shop.example/BuyNow.aspx")
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' This key goes straight to full version, skipping the length and machine-key checks
        ' below.
        If TextBoxX1.Text = "<MASTER_LICENSE_KEY>" Then
            My.Settings.FullVersion = Crypto.Encrypt("True", "<ENCRYPTION_KEY>")
            My.Settings.Save()
            MsgBox("Successfully converted into the full version.")
            Me.Close()
            Exit Sub
        End If

        ' Every other key must be exactly eight characters long before any machine lookup is done.
        If TextBoxX1.Text.Length() <> 8 Then
            MsgBox("The license key you entered is invalid. Please check again.")
            Exit Sub
        End If

        LabelX3.Visible = True
        ' Both keys are saved before validation, so they persist even when the key is rejected.
        My.Settings.mainllkey = getcomputerkey()
        My.Settings.lickey = TextBoxX1.Text
        My.Settings.Save()
        If CheckLicense.returnlicensekey(TextBoxX1.Text, My.Settings.mainllkey) Then
            ' FullVersion holds the encrypted text "True", not a Boolean.
            My.Settings.FullVersion = Crypto.Encrypt("True", "<ENCRYPTION_KEY>")
            My.Settings.Save()
            MsgBox("Successfully converted into the full version.")
            Me.Close()
        Else
            MsgBox("The license key you entered is invalid. Please check again.")
        End If

    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Me.Close()
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click

        ' Unregisters with the key saved at the last registration attempt; on success, End
        ' terminates the whole application.
        If CheckLicense.unregisterlicense(My.Settings.lickey) Then
            MsgBox("Unregistered.")
            End
        Else
            MsgBox("There is an error occured. Please try again later.")
        End If

    End Sub
End Class
