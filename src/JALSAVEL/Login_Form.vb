' Handles login and account sign-up against a remote licence server, with all values read from
' My.Settings.LicenceServerUrl plus JSON paths. On load it checks a global token in Main_Info.json
' and closes the form if the token is wrong. Login (via the button or the Enter key) finds the
' user's record under UsersBuy, applies the end-date and status rules, then compares the password
' before showing Form1. Sign-up writes a new record field by field with HTTP PUTs. Every server
' read goes through selezionaToken, which pulls one string value out of raw JSON text.
Imports System.Net
Imports System.Net.NetworkInformation
Imports System.Text.RegularExpressions
Namespace JALSAVEL
Public Class Login_Form
    Public JsonParziale As String = String.Empty
    Public JsonGlobale As String = String.Empty
    ''' <summary>
    ''' Double-quote character, used to find quoted keys and to wrap uploaded values so the server
    ''' stores them as JSON strings.
    ''' </summary>
    Public navodnici As String = Chr(&H22)
    Public Wtelefono As String
    Public Wnome As String
    Public Wcognome As String
    'oggetto web transfer post
    Dim web1 As New WebClient
    ''' <summary>
    ''' Returns the string value after a quoted key, assuming the exact form "key":"value" with no
    ''' spaces and a string value. Example: in {"Status":"Off"} the key starts at 2, so reading
    ''' starts at 2+1+6+3=12, the next quote is at 15, and Mid takes 3 characters, "Off". The key
    ''' search ignores case.
    ''' </summary>
    Private Function selezionaToken(rigajson As String, attributo As String)
        Dim inizioRicerca As String = navodnici + attributo + navodnici
        Dim posizioneTokenRicercato As Integer = InStr(1, rigajson, inizioRicerca, vbTextCompare)
        ' trova la posione del token
        Dim quanteAperture As Integer = posizioneTokenRicercato + 1 + Len(attributo) + 3
        ' dice da quanti caratteri iniziare a leggere fino alle apertura della prima virgoletta
        Dim quanteChiusure As Integer = InStr(quanteAperture, rigajson, """", vbTextCompare)
        ' dice quanti caratteri leggere fino alla chiusura del primo apici.
        Dim risultato As String = Mid(rigajson, quanteAperture, quanteChiusure - quanteAperture)
        ' dice quali caratteri dell intera stinga leggere
        Return risultato
    End Function
    Private Sub Login_Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Prefills the credentials saved by the last login attempt.
        TextBox1.Text = My.Settings.username
        TextBox2.Text = My.Settings.password
        'Global PART
        If "3105" <> selezionaToken(web1.DownloadString(My.Settings.LicenceServerUrl & "Main_Info.json"), "MakeParts") Then
            ' Reached when the MakeParts value in Main_Info.json differs from the fixed value,
            ' which blocks the whole program before any login.
            MsgBox("Incorrect Global Pass; Contact SUPPORT.")
            Me.Close()
        End If
    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        ' Credentials are saved before validation, so even a failed attempt is remembered for the
        ' next load.
        My.Settings.username = TextBox1.Text
        My.Settings.password = TextBox2.Text
        My.Settings.Save()
        Dim today As Date = Today
        Dim userVal As String = TextBox1.Text.Replace(".", "") & "MK"
        Dim list_download As Object = web1.DownloadString(My.Settings.LicenceServerUrl & "UsersBuy/.json")
        ' Existence is a whole-word regex count over the full user list text rather than a lookup
        ' of one record.
        Dim counter_user As Integer = Regex.Matches(list_download, "\b" & userVal & "\b").Count
        If (counter_user > 0) Then
            Dim endDate As String = selezionaToken(web1.DownloadString(My.Settings.LicenceServerUrl & "UsersBuy/" & userVal & ".json"), "EndDate")
            Dim startDate As String = selezionaToken(web1.DownloadString(My.Settings.LicenceServerUrl & "UsersBuy/" & userVal & ".json"), "StartDate")
            ' The string end date is converted for comparison, so expiry fires only on the day
            ' equal to EndDate; that day also flips Status to "Off" on the server.
            If (today = endDate) Then
                web1.UploadString(My.Settings.LicenceServerUrl & "UsersBuy/" & userVal & "/Status.json", "PUT", navodnici & "Off" & navodnici)
                MsgBox("TrialPeriod Expired, contact support@vendor.example and buy this macro")
                Me.Close()
                Exit Sub
            ElseIf ("Off" = selezionaToken(web1.DownloadString(My.Settings.LicenceServerUrl & "UsersBuy/" & userVal & ".json"), "Status")) Then
                MsgBox("TrialPeriod Expired, contact support@vendor.example and buy this macro")
                Me.Close()
                Exit Sub
            End If
            ' Each selezionaToken call downloads the user record again, so every check sees the
            ' server's current value.
            If (TextBox2.Text = selezionaToken(web1.DownloadString(My.Settings.LicenceServerUrl & "UsersBuy/" & userVal & ".json"), "UserPass")) Then
                Me.Hide()
                ' The form is hidden, not closed, before Form1 is shown.
                Form1.Show()
            Else
                MsgBox("Incorrect Password; Contact SUPPORT.")
                Me.Close()
            End If
        Else
            MsgBox("No user with this name")
        End If
    End Sub

    Private Sub PictureBox1_MouseHover(sender As Object, e As EventArgs) Handles PictureBox1.MouseHover
        PictureBox1.Image = My.Resources.Login_btn_hover
    End Sub

    Private Sub PictureBox1_MouseLeave(sender As Object, e As EventArgs) Handles PictureBox1.MouseLeave
        PictureBox1.Image = My.Resources.Login_btn
    End Sub
    'exit
    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        ' The exit button closes both this form and Form1.
        Me.Close()
        Form1.Close()
    End Sub

    Private Sub TextBox2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox2.KeyPress
        ' Key code 13 is Enter; the branch repeats the login click handler step for step, so a
        ' change to one must be copied to the other.
        If Asc(e.KeyChar) = 13 Then
            My.Settings.username = TextBox1.Text
            My.Settings.password = TextBox2.Text
            My.Settings.Save()
            Dim today As Date = Today
            Dim userVal As String = TextBox1.Text.Replace(".", "") & "MK"
            Dim list_download As String = web1.DownloadString(My.Settings.LicenceServerUrl & "UsersBuy/.json")
            Dim counter_user As Integer = Regex.Matches(list_download, "\b" & userVal & "\b").Count
            If (counter_user > 0) Then
                Dim endDate As String = selezionaToken(web1.DownloadString(My.Settings.LicenceServerUrl & "UsersBuy/" & userVal & ".json"), "EndDate")
                Dim startDate As String = selezionaToken(web1.DownloadString(My.Settings.LicenceServerUrl & "UsersBuy/" & userVal & ".json"), "StartDate")
                If (today = endDate) Then
                    web1.UploadString(My.Settings.LicenceServerUrl & "UsersBuy/" & userVal & "/Status.json", "PUT", navodnici & "Off" & navodnici)
                    MsgBox("TrialPeriod Expired, contact support@vendor.example and buy this macro")
                    Me.Close()
                    Exit Sub
                ElseIf ("Off" = selezionaToken(web1.DownloadString(My.Settings.LicenceServerUrl & "UsersBuy/" & userVal & ".json"), "Status")) Then
                    MsgBox("TrialPeriod Expired, contact support@vendor.example and buy this macro")
                    Me.Close()
                    Exit Sub
                End If
                If (TextBox2.Text = selezionaToken(web1.DownloadString(My.Settings.LicenceServerUrl & "UsersBuy/" & userVal & ".json"), "UserPass")) Then
                    Me.Hide()
                    Form1.Show()
                Else
                    MsgBox("Incorrect Password; Contact SUPPORT.")
                    Me.Close()
                End If
            Else
                MsgBox("No user with this name")
            End If
        End If
    End Sub
    ' create acc
    Private Sub PictureBox3_Click(sender As Object, e As EventArgs) Handles PictureBox3.Click
        Dim today As Date = Today
        ' EndDate is set seven days ahead, which matches the seven-day trial in the final message.
        Dim tomorrow As Date = Today.AddDays(7)
        Dim length_mail As Integer = TextBox3.Text.Length
        Dim length_name As Integer = TextBox4.Text.Length
        Dim length_pass As Integer = TextBox5.Text.Length
        Dim length_pass_conf As Integer = TextBox6.Text.Length
        Dim userVal As String = TextBox3.Text.Replace(".", "") & "MK"
        Dim list_download As String = web1.DownloadString(My.Settings.LicenceServerUrl & "UsersBuy/.json")
        Dim counter_user As Integer = Regex.Matches(list_download, "\b" & userVal & "\b").Count
        ' A name already present in the list blocks sign-up before any field is checked.
        If (counter_user > 0) Then
            MsgBox("User with this mail already registred")
        Else
            ' Mail, name and password must be non-empty and the two password boxes must match; the
            ' confirm box's length is not checked on its own, only its match.
            If (length_mail <> 0) Then
                If (length_name <> 0) Then
                    If (length_pass <> 0) Then
                        If (TextBox5.Text <> TextBox6.Text) Then
                            MsgBox("No password match")
                        Else
                            ' Fields are written one PUT at a time under the user key, so a
                            ' failure partway leaves a partial record.
                            web1.UploadString(My.Settings.LicenceServerUrl & "UsersBuy/" & userVal & "/UserName.json", "PUT", navodnici & TextBox4.Text & navodnici)
                            web1.UploadString(My.Settings.LicenceServerUrl & "UsersBuy/" & userVal & "/UserPass.json", "PUT", navodnici & TextBox5.Text & navodnici)
                            web1.UploadString(My.Settings.LicenceServerUrl & "UsersBuy/" & userVal & "/StartDate.json", "PUT", navodnici & today & navodnici)
                            web1.UploadString(My.Settings.LicenceServerUrl & "UsersBuy/" & userVal & "/EndDate.json", "PUT", navodnici & tomorrow & navodnici)
                            ' New accounts start with Status "Off", so login rejects them until
                            ' that value is changed on the server.
                            web1.UploadString(My.Settings.LicenceServerUrl & "UsersBuy/" & userVal & "/Status.json", "PUT", navodnici & "Off" & navodnici)
                            ' Records one key per non-loopback, non-tunnel adapter, named by its
                            ' physical address.
                            For Each nic As NetworkInterface In NetworkInterface.GetAllNetworkInterfaces
                                With nic
                                    If .NetworkInterfaceType <> NetworkInterfaceType.Loopback AndAlso .NetworkInterfaceType <> NetworkInterfaceType.Tunnel Then
                                        web1.UploadString(My.Settings.LicenceServerUrl & "UsersBuy/" & userVal & "/" & .GetPhysicalAddress.ToString & ".json", "PUT", navodnici & "Adress Check" & navodnici)
                                    End If
                                End With
                            Next
                            MsgBox("Profile created, you will recive mail when your account is ready(1 day); You have 7 days of trial period")
                        End If
                    Else
                        MsgBox("Fill all fields")
                    End If
                Else
                    MsgBox("Fill all fields")
                End If
            Else
                MsgBox("Fill all fields")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Hover handlers swap button images between the normal and highlighted resources.
    ''' </summary>
    Private Sub PictureBox3_MouseEnter(sender As Object, e As EventArgs) Handles PictureBox3.MouseEnter
        PictureBox3.Image = My.Resources.New_acc_hover
    End Sub

    Private Sub PictureBox3_MouseLeave(sender As Object, e As EventArgs) Handles PictureBox3.MouseLeave
        PictureBox3.Image = My.Resources.newc_acc
    End Sub

    Private Sub PictureBox2_MouseEnter(sender As Object, e As EventArgs) Handles PictureBox2.MouseEnter
        PictureBox2.Image = My.Resources.Button_Exit
    End Sub

    Private Sub PictureBox2_MouseLeave(sender As Object, e As EventArgs) Handles PictureBox2.MouseLeave
        PictureBox2.Image = My.Resources.Button_Exit_0
    End Sub
End Class
End Namespace
