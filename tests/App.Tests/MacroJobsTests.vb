' Drives the macro window end to end: each test gets a fresh shared Session, a new temporary
' folder, and an assembly there whose product, target, is what the first selection prompt returns.
' Controls are found by name at any depth, and clicks, mouse moves and hovers are fired by
' invoking their protected On… handlers through reflection. Results are read from the window's log
' list, the Session log, the parts under target, files in the folder, and the usage record read
' through Servers.Read. The product pick (PictureBox110) fills the fields that Make parts
' (PictureBox111) uses, so it comes first.
Imports INFITF
Imports MECMOD
Imports ProductStructureTypeLib

Namespace JALSAVEL
    ''' <summary>The macro window's jobs, run from its own controls against the CAD stand-in's session.</summary>
    <TestFixture, Apartment(Threading.ApartmentState.STA)>
    Public Class MacroJobsTests
        ''' <summary>
        ''' A well-formed drawing number of 12 characters: two digits, '-', two digits, a letter,
        ''' then six digits. Typing it raises no error line.
        ''' </summary>
        Private Const DrawingNo As String = "22-80C123456"
        Private f As Form1
        Private folder As String
        Private assembly As ProductDocument
        ''' <summary>
        ''' The product the first selection prompt hands back; made parts are added under it.
        ''' </summary>
        Private target As Product

        <SetUp>
        Public Sub OpenAssembly()
            ' A new folder per test, so part files left by another test can't shift the next free
            ' position.
            folder = IO.Path.Combine(IO.Path.GetTempPath(), "parts" & Guid.NewGuid().ToString("N"))
            IO.Directory.CreateDirectory(folder)
            ' Application.Session is shared by every Application instance, so it is replaced to
            ' start each test with no documents, log lines or queued selection left over from the
            ' last one.
            INFITF.Application.Session = New Session
            ' Its Path is the folder that the product pick reports and that the jobs save into.
            assembly = New ProductDocument With {.Path = folder, .Saved = True, .Name = "Tool.CATProduct"}
            ' A product name longer than 50 characters carries the prefix and, at 38 to 49, the drawing number.
            target = New Product With {.Name = "51_000_00__ASSEMBLY".PadRight(38, "_"c) & DrawingNo & "__", .Parent = assembly}
            With INFITF.Application.Session
                .Documents.List.Add(assembly)
                .ActiveDocument = assembly
                ' Queued so that the first prompt, the product pick, answers target.
                .NextSelection.Add(New SelectedElement With {.Value = target})
            End With
            f = New Form1()
        End Sub

        <TearDown>
        Public Sub CloseWindow()
            f.Dispose()
        End Sub

        ''' <summary>
        ''' Searches child controls at every depth and takes the first match. The result is
        ''' converted to T on return, so asking for the wrong type fails there.
        ''' </summary>
        Private Function Ctl(Of T As Control)(name As String) As T
            Return f.Controls.Find(name, True)(0)
        End Function

        Private Shared Sub Raise(c As Control, handler As String, Optional e As EventArgs = Nothing)
            ' Calls the control's protected On… method by name, so events fire as if from real
            ' input even when the window is not shown. The method must take a single EventArgs
            ' argument, which is EventArgs.Empty when none is given.
            c.GetType().GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {If(e, EventArgs.Empty)})
        End Sub

        Private Sub Click(name As String)
            Raise(Ctl(Of Control)(name), "OnClick")
        End Sub

        Private Function Logged() As List(Of String)
            Return Ctl(Of ListView)("ListView1").Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToList()
        End Function

        Private Function LastLine() As ListViewItem
            Dim items = Ctl(Of ListView)("ListView1").Items
            Return items(items.Count - 1)
        End Function

        ''' <summary>A source part open in the session, with the named bodies; a body named "Leer" is empty.</summary>
        Private Function SourcePart(ParamArray bodies As String()) As PartDocument
            ' Create already gives the part a "Grundkoerper" body with one shape; the named bodies
            ' are added after it.
            Dim src = PartDocument.Create("SRC", folder)
            For Each b In bodies
                Dim body = src.Part.Bodies.Add()
                body.Name = b
                ' Two shapes make a body worth copying. "Leer" gets none, and the body selection
                ' refuses it.
                body.Shapes.Count = If(b = "Leer", 0, 2)
            Next
            INFITF.Application.Session.Documents.List.Add(src)
            ' Replaces the queue, so the next prompt returns all the named bodies at once, in the
            ' order given, each with the source product as its leaf product.
            INFITF.Application.Session.NextSelection = bodies.Select(Function(b) New SelectedElement With {.Value = src.Part.Bodies.Item(b), .LeafProduct = src.Product}).ToList()
            Return src
        End Function

        Private Function MadeParts() As Integer
            Dim usage = Servers.Read("Users/" & Environment.UserName & "/Usage.json")
            ' The counter is stored as a quoted string, so "7_Make_parts":"3" gives group 1 = 3.
            Return Text.RegularExpressions.Regex.Match(usage, """7_Make_parts"":""(\d+)""").Groups(1).Value
        End Function

        Private Function Expected(pos As String, name As String) As String
            ' For example, Expected("200", "SCHNEIDEINSATZ") pads the 14-letter name with 11
            ' underscores to 25 characters and ends in "__22-80C123456".
            Return "51_" & pos & "_00__" & name.PadRight(25, "_"c) & "__" & DrawingNo
        End Function

        <Test>
        Public Sub AddProductTakesThePickedProductAndItsNamingFields()
            ' With no part files in the folder yet, the pick reports the assembly's folder, the
            ' full product name, prefix 51 and the drawing number cut from the name, and it starts
            ' positions at 200.
            Click("PictureBox110")
            Assert.AreEqual(folder, Ctl(Of TextBox)("TextBox40").Text)
            Assert.AreEqual(target.Name, Ctl(Of TextBox)("TextBox39").Text)
            Assert.AreEqual("51", Ctl(Of TextBox)("TextBox41").Text)
            Assert.AreEqual(DrawingNo, Ctl(Of TextBox)("TextBox45").Text)
            Assert.AreEqual("200", Ctl(Of TextBox)("TextBox42").Text)
            Assert.AreEqual("Product dodat ...", LastLine().Text)
            ' The next free position follows the highest earlier part with the same prefix, in name order.
            For Each pos In {"210", "302", "214", "202"}
                IO.File.WriteAllText(IO.Path.Combine(folder, If(pos = "302", "52_", "51_") & pos & "_05__OLD.CATPart"), "")
            Next
            ' 52_302 is passed over because of its other prefix, and 51_214 is the highest 51
            ' part, so the next position is 214 + 1 = 215.
            Click("PictureBox110")
            Assert.AreEqual("215", Ctl(Of TextBox)("TextBox42").Text)
        End Sub

        <Test>
        Public Sub SelectBodiesListsBodiesAndRefusesAnEmptyOne()
            SourcePart("Stempel", "Leer", "Matrize")
            Click("PictureBox109")
            ' "Leer" has no shapes, so it is left out and only the two filled bodies are listed.
            CollectionAssert.AreEqual({"Stempel", "Matrize"}, Ctl(Of ListView)("ListView35").Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
            ' TextBox46 shows the part number of the bodies' leaf product.
            Assert.AreEqual("SRC", Ctl(Of TextBox)("TextBox46").Text)
            ' Single also proves that the empty body is reported exactly once.
            Dim refused = Ctl(Of ListView)("ListView1").Items.Cast(Of ListViewItem).Single(Function(i) i.Text.Contains("Leer"))
            Assert.AreEqual("Body Leer is empty, adding is not possible ...", refused.Text)
            Assert.AreEqual(Drawing.Color.Red, refused.ForeColor)
        End Sub

        <Test>
        Public Sub MakePartsOnlySavesEachPartAndAddsItUnderTheProduct()
            Click("PictureBox110")
            Ctl(Of CheckBox)("CheckBox93").Checked = True
            Ctl(Of CheckBox)("CheckBox90").Checked = True
            Ctl(Of CheckBox)("CheckBox91").Checked = True
            Ctl(Of TextBox)("TextBox47").Text = "2"
            Ctl(Of TextBox)("TextBox44").Text = "SCHNEIDEINSATZ"
            ' Read before the run so that only this run's increase is measured.
            Dim before = MadeParts()
            Click("PictureBox111")
            ' With these options checked, the two parts take positions 200 and 202.
            Dim names = {Expected("200", "SCHNEIDEINSATZ"), Expected("202", "SCHNEIDEINSATZ")}
            CollectionAssert.AreEqual(names, target.Products.List.Select(Function(p) p.PartNumber))
            For Each n In names
                Assert.IsTrue(IO.File.Exists(folder & "\" & n & ".CATPart"), n)
            Next
            ' Each part is begun from the start part through the session's NewFrom, which throws
            ' when that file is missing, so the start part must exist where the window looks for
            ' it.
            Assert.AreEqual(2, INFITF.Application.Session.Log.Where(Function(l) l = "NewFrom 00_000_____STARTPART_VW_R26___________11-72D123456.CATPart").Count())
            ' The counter rises once per run, not once per part.
            Assert.AreEqual(before + 1, MadeParts())
            Click("PictureBox110")
            ' With 51_200 and 51_202 now saved in the folder, the next pick offers 204 while these
            ' options stay checked.
            Assert.AreEqual("204", Ctl(Of TextBox)("TextBox42").Text)
        End Sub

        <Test>
        Public Sub MakePartsWithCopyPublishesAndPastesEachBodyIntoItsPart()
            Click("PictureBox110")
            ' Queued after the product pick because SourcePart replaces the prompt's answers, and
            ' the pick must still get target.
            Dim src = SourcePart("Stempel", "Matrize")
            ' Stempel is published already; only Matrize needs publishing.
            src.Product.Publications.Add("Stempel").Valuation = New Reference With {.Name = "CATIAPublication", .DisplayName = "SRC!Tool/Stempel"}
            ' The body pick fills the list of bodies to copy, one part per body.
            Click("PictureBox109")
            Ctl(Of TextBox)("TextBox44").Text = "DRUCKPLATTE"
            ' Cleared so that the counts below cover only the make-parts run.
            INFITF.Application.Session.Log.Clear()
            Click("PictureBox111")
            Dim log = INFITF.Application.Session.Log
            ' Each body's part is saved once through the external save service.
            Assert.AreEqual(2, log.Where(Function(l) l.StartsWith("NTool P__TOOLING_PRESS_2 STD_VW ")).Count())
            CollectionAssert.AreEqual({"Publish Matrize"}, log.Where(Function(l) l.StartsWith("Publish")))
            Assert.IsFalse(Ctl(Of ListView)("ListView1").Items.Cast(Of ListViewItem).Any(Function(i) i.ForeColor = Drawing.Color.DarkOrange))
            Dim made = target.Products.List
            ' Here the positions run 200 and 201, unlike the 200 and 202 of the run above, which
            ' had other options checked.
            CollectionAssert.AreEqual({Expected("200", "DRUCKPLATTE"), Expected("201", "DRUCKPLATTE")}, made.Select(Function(p) p.PartNumber))
            For Each pair In {({"Stempel", made(0).PartNumber}), ({"Matrize", made(1).PartNumber})}
                ' Saved documents are named after their file, so a part is found by its part
                ' number plus ".CATPart".
                Dim part = INFITF.Application.Session.Documents.Item(pair(1) & ".CATPart").Part
                Assert.AreEqual(2, part.Bodies.Item(pair(0)).Shapes.Count)
                ' Each copied body keeps its two shapes and is merged into the main body by
                ' exactly one Add.
                CollectionAssert.AreEqual({"Add " & pair(0)}, part.Bodies.Item("Grundkoerper").Features)
            Next
            Assert.AreEqual("Done...", LastLine().Text)
        End Sub

        <Test>
        Public Sub MakePartsRefusesWrongDocumentWorkbenchAndMissingCount()
            Dim refusal = "No active document found or wrong Workbench!"
            ' The wrong workbench is refused even when the assembly is active.
            INFITF.Application.Session.WorkbenchId = "PrtCfg"
            Click("PictureBox111")
            Assert.AreEqual(refusal, LastLine().Text)
            INFITF.Application.Session.WorkbenchId = "Assembly"
            ' The right workbench with a part document active is refused with the same text.
            INFITF.Application.Session.ActiveDocument = PartDocument.Create("Single", folder)
            Click("PictureBox111")
            Assert.AreEqual(refusal, LastLine().Text)
            Assert.AreEqual(Drawing.Color.Red, LastLine().ForeColor)

            INFITF.Application.Session.ActiveDocument = assembly
            Click("PictureBox110")
            Ctl(Of CheckBox)("CheckBox93").Checked = True
            ' An empty part count stops the run before any part is made or added.
            Ctl(Of TextBox)("TextBox47").Text = ""
            Click("PictureBox111")
            Assert.AreEqual("ENTER NUMBER Of PARTS", LastLine().Text)
            Assert.AreEqual(0, target.Products.Count)
        End Sub

        <Test>
        Public Sub DrawingNumberCheckLogsEachFormatErrorInRedAsItIsTyped()
            Dim box = Ctl(Of TextBox)("TextBox45")
            ' Clears the box, then sets each longer prefix in turn as if typed, and returns only
            ' the log lines added since it began.
            Dim typed = Function(number As String)
                            Dim before = Logged().Count
                            box.Text = ""
                            For k = 1 To number.Length
                                box.Text = number.Substring(0, k)
                            Next
                            Return Ctl(Of ListView)("ListView1").Items.Cast(Of ListViewItem).Skip(before).ToList()
                        End Function
            CollectionAssert.IsEmpty(typed(DrawingNo))
            ' Trace: A and B each give the first-two error, "+" gives the '-' error, C gives the
            ' digits-after-'-' error, and 5 passes. Then 6 in the letter place gives MUST BE
            ' LETTER, X in a digit place gives MUST BE NUMBER, and 12345 pass, for six lines in
            ' all.
            Dim errors = typed("AB+C56X12345")
            Dim first = "DRAWING NO FORMAT ERROR! FIRST TWO CHARACTERS MUST BE NUMBERS"
            CollectionAssert.AreEqual({first, first, "DRAWING NO FORMAT ERROR! THIRD CHARACTER MUST BE '-' ",
                "DRAWING NO FORMAT ERROR! TWO CHARACTERS AFTER '-' MUST BE NUMBERS", "DRAWING NO FORMAT ERROR! MUST BE LETTER",
                "DRAWING NO FORMAT ERROR! MUST BE NUMBER"}, errors.Select(Function(i) i.Text))
            Assert.IsTrue(errors.All(Function(i) i.ForeColor = Drawing.Color.Red))
        End Sub

        <Test>
        Public Sub OptionPairsExcludeEachOtherAndPartTypeFillsTheName()
            ' In each pair the first box starts checked. Checking either box unchecks the other,
            ' while unchecking one leaves both off.
            For Each pair In {({"CheckBox89", "CheckBox90"}), ({"CheckBox92", "CheckBox91"}), ({"CheckBox94", "CheckBox93"})}
                Dim a = Ctl(Of CheckBox)(pair(0)), b = Ctl(Of CheckBox)(pair(1))
                Assert.IsTrue(a.Checked And Not b.Checked)
                b.Checked = True
                Assert.IsFalse(a.Checked)
                a.Checked = True
                Assert.IsFalse(b.Checked)
                a.Checked = False
                Assert.IsFalse(a.Checked Or b.Checked)
            Next
            Dim types = Ctl(Of ComboBox)("ComboBox1")
            types.SelectedItem = "BUTZENBRECHER"
            Assert.AreEqual("BUTZENBRECHER", Ctl(Of TextBox)("TextBox44").Text)
            ' An empty selection leaves the name as it was.
            types.SelectedItem = ""
            Assert.AreEqual("BUTZENBRECHER", Ctl(Of TextBox)("TextBox44").Text)
        End Sub

        <Test>
        Public Sub BuyLinkOpensTheShopPageThroughTheUrlOpener()
            Dim bin = IO.Path.Combine(folder, "bin"), record = IO.Path.Combine(folder, "url.txt")
            IO.Directory.CreateDirectory(bin)
            ' A substitute xdg-open, placed first on PATH, writes its first argument to a file.
            ' chmod and the ':' separator make this setup Unix-only.
            IO.File.WriteAllText(IO.Path.Combine(bin, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" > " & record & vbLf)
            Process.Start("chmod", "+x " & IO.Path.Combine(bin, "xdg-open")).WaitForExit()
            Environment.SetEnvironmentVariable("PATH", bin & ":" & Environment.GetEnvironmentVariable("PATH"))
            Click("PictureBox4")
            ' The opener runs apart from the click, so the test waits up to 50 × 100 ms = 5 s for
            ' the record.
            For k = 1 To 50
                If IO.File.Exists(record) Then Exit For
                Threading.Thread.Sleep(100)
            Next
            StringAssert.StartsWith("https://macro-shop.example/?p=1274", IO.File.ReadAllText(record))
        End Sub

        <Test>
        Public Sub WindowDragsAndSwapsHoverImages()
            f.Show()
            f.Location = New Drawing.Point(100, 100)
            ' Press at (10,10), then drag to (15,12) with the left button held: the window moves
            ' by (5,2), from (100,100) to (105,102). After release, a move to (40,40) with no
            ' button must not move it.
            Raise(f, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 10, 10, 0))
            Raise(f, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 15, 12, 0))
            Raise(f, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 15, 12, 0))
            Raise(f, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 40, 40, 0))
            Assert.AreEqual(New Drawing.Point(105, 102), f.Location)
            Dim run = Ctl(Of PictureBox)("PictureBox111")
            ' Hovering and leaving must show different images, and the hover image must exist.
            Raise(run, "OnMouseHover")
            Dim hover = run.Image
            Raise(run, "OnMouseLeave")
            Assert.AreNotSame(hover, run.Image)
            Assert.IsNotNull(hover)
        End Sub
    End Class
End Namespace
