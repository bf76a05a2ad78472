' Drives the program's forms against the stores started in Servers by showing forms, pumping
' messages or invoking a PictureBox's protected OnClick by reflection. Each test then checks
' either the caught message-box text or data read back from the usage store. All tests share that
' store, so the sign-in test resets the status first and the counter test reads its starting
' values.
Namespace JALSAVEL
    <TestFixture, Apartment(Threading.ApartmentState.STA)>
    Public Class StoresTests
        <Test>
        Public Sub LicenceGateRefusesAndCloses()
            Dim t = Servers.DismissMessageBoxes()
            Dim login As New Login_Form()
            Dim closed As Boolean = False
            AddHandler login.FormClosed, Sub() closed = True
            login.Show()
            ' Pumps the work queued by Show. A message box opened from it runs its own modal loop,
            ' where the timer closes it.
            For k = 1 To 20
                Application.DoEvents()
            Next
            t.Stop()
            ' Either closing or hiding the form counts as the gate shutting it.
            Assert.IsTrue(closed Or Not login.Visible)
            Assert.IsTrue(Servers.Messages.Any(Function(m) m.Contains("Incorrect Global Pass; Contact SUPPORT.")))
        End Sub

        <Test>
        Public Sub MacroWindowMarksStatusOnThenOff()
            Dim f As New Form1()
            f.Show()
            ' Showing Form1 alone must set the user's status to Onn.
            Assert.AreEqual("""Onn""", Servers.Read("Users/" & Environment.UserName & "/Status.json"))
            Dim exitButton As PictureBox = f.Controls.Find("PictureBox2", True)(0)
            ' Raises Click as a real click would, without needing a message loop.
            exitButton.GetType().GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(exitButton, {EventArgs.Empty})
            Assert.IsTrue(f.IsDisposed)
            Assert.AreEqual("""Off""", Servers.Read("Users/" & Environment.UserName & "/Status.json"))
        End Sub

        <Test>
        Public Sub SignInSavesTheLoginButKeepsTheServerAddresses()
            ' Captured before sign-in, which may save settings.
            Dim store As String = Servers.AppSettings.UsageDbUrl
            Dim t = Servers.DismissMessageBoxes()
            Using login As New Login_Form()
                login.Controls.Find("TextBox1", True)(0).Text = "nobody"
                For Each box In {"TextBox2", "TextBox5", "TextBox6"}
                    Assert.AreEqual("*"c, CType(login.Controls.Find(box, True)(0), TextBox).PasswordChar)
                Next
                Dim signIn As PictureBox = login.Controls.Find("PictureBox1", True)(0)
                signIn.GetType().GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(signIn, {EventArgs.Empty})
            End Using
            t.Stop()
            Assert.IsTrue(Servers.Messages.Any(Function(m) m.Contains("No user with this name")))
            ' Read the settings back as saved, as the next start does.
            Servers.AppSettings.Reload()
            Dim status = "Users/" & Environment.UserName & "/Status.json"
            ' Reset to Off so that the Onn read below can only come from Form1 using the reloaded
            ' settings' store.
            Call New Net.WebClient().UploadString(store & status, "PUT", """Off""")
            Using f As New Form1()
                f.Show()
                Assert.AreEqual("""Onn""", Servers.Read(status))
            End Using
        End Sub

        <Test>
        Public Sub InkrementacijaCountsUpBothCountersByOne()
            Dim user = "Users/" & Environment.UserName & "/Usage.json"
            ' Pulls the digits out of a "key":"n" pair. A missing key leaves an empty group, and
            ' CInt throws.
            Dim count = Function(path As String, key As String) CInt(Text.RegularExpressions.Regex.Match(Servers.Read(path), """" & key & """:""(\d+)""").Groups(1).Value)
            Dim before = {count(user, "7_Make_parts"), count(user, "1_Colors"), count("Main_Info/Usage.json", "7_Make_parts")}
            Using f As New Form1()
                f.inkrementacija("7_Make_parts")
                f.inkrementacija("1_Colors")
            End Using
            ' Each checked counter must rise by exactly one; for example, the seeded 1, 0 and 5
            ' become 2, 1 and 6.
            CollectionAssert.AreEqual(before.Select(Function(n) n + 1), {count(user, "7_Make_parts"), count(user, "1_Colors"), count("Main_Info/Usage.json", "7_Make_parts")})
        End Sub
    End Class
End Namespace
