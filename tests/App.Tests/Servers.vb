' Sets up shared test infrastructure once. StartAll starts two JsonStore instances on the ports of
' the program's licence and usage URLs, and seeds the usage one from a file it writes first.
' StopAll stops both. Tests reach the program's settings through reflection, fetch usage data with
' WebClient, and gather message-box text in Messages through a polling timer.
Namespace JALSAVEL
    ''' <summary>Starts the licence and usage stand-ins on the ports the settings name, and dismisses message boxes.</summary>
    <SetUpFixture>
    Public Class Servers
        Public Shared Usage As JsonStore
        Private Shared licence As JsonStore
        Public Shared Messages As New List(Of String)

        ''' <summary>The program's own settings (My.Settings is Friend to it).</summary>
        Public Shared ReadOnly Property AppSettings As Object
            Get
                ' Found by reflection in Form1's assembly and typed Object, so callers use its
                ' properties late-bound.
                Return GetType(Form1).Assembly.GetType("My.MySettings").GetProperty("Default").GetValue(Nothing)
            End Get
        End Property

        <OneTimeSetUp>
        Public Sub StartAll()
            licence = New JsonStore(New Uri(AppSettings.LicenceServerUrl).Port, True)
            licence.Start()
            ' Seeds the Main_Info counters with 5 and 2 and the current user's counters with 1 and
            ' 0, all as quoted strings, which is the form the counter test's regex expects.
            IO.File.WriteAllText("seed.json", "{""Main_Info"":{""Usage"":{""7_Make_parts"":""5"",""1_Colors"":""2""}},""Users"":{""" & Environment.UserName & """:{""Usage"":{""7_Make_parts"":""1"",""1_Colors"":""0""}}}}")
            Usage = New JsonStore(New Uri(AppSettings.UsageDbUrl).Port, False, "seed.json")
            Usage.Start()
        End Sub

        <OneTimeTearDown>
        Public Sub StopAll()
            licence.Stop()
            Usage.Stop()
        End Sub

        ''' <summary>Closes each message box that opens while the UI thread runs, noting its text.</summary>
        Public Shared Function DismissMessageBoxes() As Timer
            Messages.Clear()
            ' Ticks on the UI thread only while messages are pumped, either by DoEvents or by a
            ' message box's own modal loop.
            Dim t As New Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   ' Copied to a list because closing a form changes OpenForms
                                   ' during the loop.
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                       If f.GetType().Name.Contains("MessageBox") Then
                                           ' The text comes from the box's non-public String
                                           ' fields joined by spaces, so callers match it with
                                           ' Contains rather than equality.
                                           Messages.Add(String.Join(" ", f.GetType().GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Where(Function(x) x.FieldType Is GetType(String)).Select(Function(x) x.GetValue(f))))
                                           f.Close()
                                       End If
                                   Next
                               End Sub
            t.Start()
            Return t
        End Function

        Public Shared Function Read(path As String) As String
            Return New Net.WebClient().DownloadString(AppSettings.UsageDbUrl & path)
        End Function
    End Class
End Namespace
