' Drives a running CATIA session from a borderless form so designers can create numbered part
' files and insert them into an assembly. The user first picks the target product with
' PictureBox110, which fills the save folder, the prefix, the drawing number, the next position
' number and Myprod(1). Next they pick source bodies with PictureBox109, which fills ListView35,
' TextBox46 and adapter. PictureBox111 then builds one file name per part, creates each part from
' the start template and adds all of them to Myprod(1). In copy mode it also publishes missing
' bodies and pastes each body as a linked result into its matching part. Each run bumps per-user
' and global usage counters through web1.
Imports INFITF
Imports System.IO
Imports ProductStructureTypeLib

Namespace JALSAVEL
Public Class Form1


    '***************************************************************************
    '***************************************************************************
    '----------------------------- Moving Form -------------------------------
    '*************************************************************************
    '***************************************************************************

    Private IsDraggingForm As Boolean = False
    ''' <summary>
    ''' Cursor position in client coordinates at the moment the left button went down; the drag
    ''' keeps this point under the cursor.
    ''' </summary>
    Private MousePos As Point = New Point(0, 0)
    ''' <summary>
    ''' The form has no border, so dragging is done by hand: a left-button press starts a drag, and
    ''' other buttons are ignored.
    ''' </summary>
    Private Sub Form1_MouseDown(sender As Object, e As MouseEventArgs) _
        Handles MyBase.MouseDown
        If e.Button <> MouseButtons.Left Then
            Return
        End If
        IsDraggingForm = True
        MousePos = e.Location
    End Sub
    Private Sub Form1_MouseUp(sender As Object, e As MouseEventArgs) _
        Handles MyBase.MouseUp
        If e.Button <> MouseButtons.Left Then
            Return
        End If
        IsDraggingForm = False
    End Sub
    ''' <summary>
    ''' Moves the form by the cursor's offset from the grab point. Example: grabbed at (10,10),
    ''' cursor now at (15,12), so deltaPos is (-5,-2) and the form moves 5 right and 2 down. That
    ''' puts the grab point back under the cursor.
    ''' </summary>
    Private Sub Form1_MouseMove(sender As Object, e As MouseEventArgs) _
        Handles MyBase.MouseMove
        If IsDraggingForm Then
            Dim deltaPos As Point = New Point(MousePos.X - e.Location.X, _
                                             MousePos.Y - e.Location.Y)
            Me.Location = New Point(Me.Location.X - deltaPos.X, _
                                    Me.Location.Y - deltaPos.Y)
        End If
    End Sub

    Private MyBodyCount
    Private MyBodyArray()
    Private selekcijaxx
    Private MyPartCount
    Private MyPartArray()
    Private MyPartArrayxx()

    Private MyPartPath()
    Private MyPartArrayxxp()
    Private MyPartArrayp()
    Private MyBodyArrayp()
    Private Mypartwork
    Private Mypartwork2
    Private MycopyPart
    Private MycopypartFestseite
    Private PartCopyiz()
    Private MycopypartLostseite
    Public JsonParziale As String = String.Empty
    Public JsonGlobale As String = String.Empty
    ''' <summary>
    ''' A single double-quote character, used to wrap values as JSON strings and to build "name"
    ''' search keys.
    ''' </summary>
    Public navodnici As String = """"
    Public Wtelefono As String
    Public Wnome As String
    Public Wcognome As String
    ''' <summary>
    ''' Shared WebClient for all status and usage calls; each call is synchronous and blocks the UI
    ''' thread until the server answers.
    ''' </summary>
    Dim web1 As Net.WebClient = New Net.WebClient()
    Public BaseUrl As String = My.Settings.UsageDbUrl
    ''' <summary>
    ''' Only index 1 is used: the product picked in PictureBox110_Click, which becomes the parent of
    ''' the new parts in PictureBox111_Click.
    ''' </summary>
    Private Myprod()
    ''' <summary>
    ''' Full file paths of the parts created in one run; the make-parts loop resizes it to exactly
    ''' num entries before they are inserted into the assembly.
    ''' </summary>
    Private arrayOfVariantOfBSTR1()
    ''' <summary>
    ''' Position number of the part being built, computed from TextBox42 plus the loop index.
    ''' </summary>
    Private Pos2 As String
    ''' <summary>
    ''' LeafProduct of the first selected body; its publications are read in copy mode to find which
    ''' bodies are already published.
    ''' </summary>
    Private adapter
    ''' <summary>
    ''' Number of parts to create: the selected-body count in copy mode, otherwise the value typed
    ''' into TextBox47.
    ''' </summary>
    Private num

    '***************************************************************************
    '***************************************************************************
    '----------------------------- Status Exit ---------------------------------
    '*************************************************************************
    '***************************************************************************
    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        ' Closes the form, then marks the user's status as "Off" on the usage server.
        Me.Close()
        ' End satus OFF
        web1.UploadString(BaseUrl & "Users/" & Environment.UserName & "/Status.json", "PUT", navodnici & "Off" & navodnici)
    End Sub
    ''' <summary>
    ''' Each picture button swaps to a hover image on enter and restores its idle image on leave.
    ''' </summary>
    Private Sub PictureBox2_MouseEnter(sender As Object, e As EventArgs) Handles PictureBox2.MouseEnter
        PictureBox2.Image = My.Resources.Button_Exit
    End Sub
    Private Sub PictureBox2_MouseLeave(sender As Object, e As EventArgs) Handles PictureBox2.MouseLeave
        PictureBox2.Image = My.Resources.Button_Exit_0
    End Sub

    '***************************************************************************
    '***************************************************************************
    '----------------------------- Status Minimaze ---------------------------------
    '*************************************************************************
    '***************************************************************************
    Private Sub PictureBox3_Click(sender As Object, e As EventArgs) Handles PictureBox3.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub
    Private Sub PictureBox3_MouseEnter(sender As Object, e As EventArgs) Handles PictureBox3.MouseEnter
        PictureBox3.Image = My.Resources.Min
    End Sub
    Private Sub PictureBox3_MouseLeave(sender As Object, e As EventArgs) Handles PictureBox3.MouseLeave
        PictureBox3.Image = My.Resources.Min_0
    End Sub
    ''' <summary>
    ''' Appends a line to the status list in the given colour and scrolls to it. cc is read before
    ''' the Add, so it is the index of the new item.
    ''' </summary>
    Sub Status_ispis(aa As Object, bb As Object)
        Dim cc
        cc = ListView1.Items.Count
        ListView1.Items.Add(aa)
        ListView1.Items(cc).ForeColor = bb
        Me.ListView1.EnsureVisible(ListView1.Items.Count - 1)

    End Sub
    ''' <summary>
    ''' Sets a real RGB colour on the visual properties of the current CATIA selection, logs it, and
    ''' bumps the "1_Colors" usage counter.
    ''' </summary>
    Public Sub Farba(R, G, B)

        Dim HostApp
        Dim SelectedObjects
        Dim AnObject

        Try
            HostApp = GetObject(, "CATIA.Application")
        Catch
            HostApp = CreateObject("CATIA.Application")
        End Try
        AnObject = HostApp.ActiveDocument.Selection
        SelectedObjects = AnObject.VisProperties
        SelectedObjects.SetRealColor(R, G, B, 0)
        Status_ispis("Color set: R " & R & "; G " & G & "; B " & B, Color.FromArgb(0, 128, 0))
        inkrementacija("1_Colors")

    End Sub

    ''' <summary>
    ''' Prompts for axis systems and writes their names into two text controls passed in. Each loop
    ''' pass overwrites both, so they end with the last selected item's name and the name of that
    ''' item's grandparent.
    ''' </summary>
    Public Sub Koordinatni(ocisti1, ocisti2, upisati_tekst_koji_se_pojavljuje)

        Dim B As Object
        Dim hostApp
        Dim sele
        Dim myObjectsCollection As String
        Dim userFilterNames(0)
        Dim i
        Dim j As Single
        Dim documentMgr As INFITF.Documents
        Dim documentList As INFITF.Documents
        Dim document As INFITF.Document
        Dim partDocument As MECMOD.PartDocument
        Dim part As MECMOD.Part

        Try
            hostApp = GetObject(, "CATIA.Application")
        Catch
            hostApp = CreateObject("CATIA.Application")
        End Try
        documentMgr = hostApp.Documents

        hostApp.DisplayFileAlerts = False
        sele = hostApp.activedocument.selection
        ocisti1.Clear()
        ocisti2.Clear()
        userFilterNames(0) = "AxisSystem"
        myObjectsCollection = sele.SelectElement3(userFilterNames, upisati_tekst_koji_se_pojavljuje, False, CatMultiSelectionMode.catMultiSelTriggWhenUserValidatesSelection, False)
        For j = 1 To sele.Count
            ocisti1.Text = sele.Item(j).Value.name
            ocisti2.Text = sele.item(j).value.parent.parent.name
        Next
        Status_ispis("Axis System(s) added ...", Color.DarkGreen)

    End Sub
    ''' <summary>
    ''' Adds a new geometrical set (hybrid body) to the given part and gives it the requested name.
    ''' </summary>
    Public Function GeometricSet_Add(Workpart, ByVal GeometricSetName)
        Dim HB
        Dim HB1 = Workpart.HybridBodies
        HB = HB1.Add
        HB.name = GeometricSetName

    End Function
    ''' <summary>
    ''' Creates an Add feature that merges the body called AddName into the current in-work object.
    ''' It then names the new feature AddName as well.
    ''' </summary>
    Public Sub Add_new_Add(workpart, ByVal AddName)

        Dim bodycollection
        bodycollection = workpart.bodies
        Dim tempbody
        Dim shapeFactory1
        shapeFactory1 = workpart.ShapeFactory

        tempbody = shapeFactory1.AddNewAdd(bodycollection.Item(AddName))

        tempbody.name = AddName
    End Sub
    ''' <summary>
    ''' Same as Add_new_Add, but creates a Remove feature for the named body.
    ''' </summary>
    Public Sub Add_new_rem(workpart, ByVal AddName)

        Dim bodycollection
        bodycollection = workpart.bodies

        Dim tempbody
        Dim shapeFactory1
        shapeFactory1 = workpart.ShapeFactory

        tempbody = shapeFactory1.AddNewremove(bodycollection.Item(AddName))

        tempbody.name = AddName

    End Sub
    Public Function publication_ADD(ByVal BodyName)
        Dim hostApp
        Dim partDoc
        Dim root As String
        Dim item
        Dim topquery As INFITF.Reference

        Dim prodadap

        Dim adapter
        Dim Objref
        Dim Pubad As ProductStructureTypeLib.Publications
        Dim Pubcoll As ProductStructureTypeLib.Publication
        Dim PublicationString
        Dim Publipoint
        Dim Publiparam
        Try
            hostApp = GetObject(, "CATIA.Application")
        Catch
            hostApp = CreateObject("CATIA.Application")
        End Try
        partDoc = hostApp.activedocument
        root = partDoc.Name
        item = partDoc.getitem(root)
        topquery = item.createReferenceFromName(root & "/!" & BodyName)
        Pubad = item.publications
        Pubcoll = Pubad.Add(BodyName)
        Pubad.SetDirect(BodyName, topquery)

    End Function


    '***************************************************************************
    '*******************      Name Cheker             ------------**************
    '***************************************************************************
    Public Function NameCheker(RadniPart, ByVal ImeVelikim, ByVal ImeMalim)
        ' Resolves which spelling of a name exists in the part, checking the upper-case form and
        ' the mixed-case form. The result goes into the hidden TextBox18, and callers read it from
        ' there right after the call.
        TextBox18.Clear()
        Dim VelikiMalim, malviki
        Dim AddbodyReturn

        VelikiMalim = RadniPart.FindObjectByName(ImeVelikim)
        malviki = RadniPart.FindObjectByName(ImeMalim)

        ' If only one spelling is found, it wins. If both are found, the one whose type is Body
        ' wins. If neither is a Body, a red message is logged and TextBox18 stays empty.
        If TypeName(VelikiMalim) = "Nothing" Then
            TextBox18.Text = ImeMalim
        ElseIf TypeName(malviki) = "Nothing" Then
            TextBox18.Text = ImeVelikim
        ElseIf TypeName(VelikiMalim) = "Body" Then
            TextBox18.Text = ImeVelikim
        ElseIf TypeName(malviki) = "Body" Then
            TextBox18.Text = ImeMalim
        Else : Status_ispis("Body za dodavanje ne postoji!...", Color.Red)
        End If

    End Function
    ''' <summary>
    ''' Changes the assembly-constraint setting controller: it reads RedundancyMode and writes
    ''' PasteComponentMode. SaveRepository makes the change persist for later sessions.
    ''' </summary>
    Public Sub constrints_yes()
        ' constrints depenedent
        Dim HostApp
        Dim MySessionMgr As INFITF.SettingControllers
        Dim MySettingCtrl As INFITF.SettingController
        Dim PasteMode = 1
        Dim Value As Long
        Dim NewValue

        Try
            HostApp = GetObject(, "CATIA.Application")
        Catch
            HostApp = CreateObject("CATIA.Application")
        End Try
        MySessionMgr = HostApp.SettingControllers
        MySettingCtrl = MySessionMgr.Item("CATAsmConstraintSettingCtrl")  ' Pointer Assy Constraint
        Value = MySettingCtrl.RedundancyMode     ' 2 = do not create the redunduncies
        NewValue = PasteMode                           ' 1 to paste the component
        MySettingCtrl.PasteComponentMode = NewValue    ' config setted
        MySettingCtrl.SaveRepository()

    End Sub
    ''' <summary>
    ''' Like Add_new_Add, but the body to merge (bodyname) and the name given to the new feature
    ''' (AddName) can differ.
    ''' </summary>
    Public Sub Add_new_AddX(workpart, ByVal AddName, bodyname)

        Dim bodycollection
        bodycollection = workpart.bodies
        Dim tempbody
        Dim shapeFactory1
        shapeFactory1 = workpart.ShapeFactory

        tempbody = shapeFactory1.AddNewAdd(bodycollection.Item(bodyname))

        tempbody.name = AddName
    End Sub

    '***************************************************************************
    '***************************************************************************
    '----------------------------- selezionaToken -------------------------
    '*************************************************************************
    '***************************************************************************
    Private Function selezionaToken(ByVal rigajson As String, ByVal attributo As String)
        ' Pulls the string value of a key out of a flat JSON text by position, without a JSON
        ' parser. The value must be quoted and must follow the key's colon directly, with no
        ' spaces.
        Dim variabilecerca As String, posizioneinizio, tempinizio, tempfine As Integer, testotrovato As String
        variabilecerca = navodnici & attributo & navodnici
        posizioneinizio = InStr(1, rigajson, variabilecerca, CompareMethod.Text)
        ' Skips the opening quote, the key, the closing quote, the colon and the value's opening
        ' quote. Example: in {"7_Make_parts":"12"} the key starts at 2, so tempinizio = 2+1+12+3 =
        ' 18, tempfine = 20, and Mid returns "12".
        tempinizio = posizioneinizio + 1 + Len(attributo) + 3


        tempfine = InStr(tempinizio, rigajson, """", CompareMethod.Text)
        testotrovato = Mid(rigajson, tempinizio, tempfine - tempinizio)
        Return (testotrovato)

    End Function

    '***************************************************************************
    '***************************************************************************
    '----------------------------- inkrementacija -------------------------
    '*************************************************************************
    '***************************************************************************
    Public Sub inkrementacija(ByVal ink_var As String)
        ' Increments one named usage counter twice, first under the current Windows user and then
        ' in the global totals. Each counter is read, incremented and written back with PUT.
        Dim rigattt As String, contusage As Object, NuovoValoremio As Integer, NuovoValoremioFirebase As String
        rigattt = web1.DownloadString(BaseUrl & "Users/" & Environment.UserName & "/Usage.json")
        contusage = selezionaToken(rigattt, ink_var)
        ' The token is a string, so late binding turns "12" + 1 into 13. The result is written
        ' back wrapped in quotes, so selezionaToken can read it on the next call.
        NuovoValoremio = contusage + 1
        NuovoValoremioFirebase = NuovoValoremio
        web1.UploadString(BaseUrl & "Users/" & Environment.UserName & "/Usage/" & ink_var & ".json", "PUT", navodnici & NuovoValoremioFirebase & navodnici)


        ' Same read, increment and write cycle for the shared totals node.
        Dim rigattt2 As String, contusage2 As Object, NuovoValoremio2 As Integer, NuovoValoremioFirebase2 As String
        rigattt2 = web1.DownloadString(BaseUrl & "Main_Info/Usage.json")
        contusage2 = selezionaToken(rigattt2, ink_var)
        NuovoValoremio2 = contusage2 + 1
        NuovoValoremioFirebase2 = NuovoValoremio2
        web1.UploadString(BaseUrl & "Main_Info/Usage/" & ink_var & ".json", "PUT", navodnici & NuovoValoremioFirebase2 & navodnici)
    End Sub

    '***************************************************************************
    '---Make parts--------------------------------------------------------------------
    '***************************************************************************

    Private Sub PictureBox111_Click(sender As Object, e As EventArgs) Handles PictureBox111.Click

        ' Main run. It needs PictureBox110 to have filled Myprod(1) and the folder in TextBox40.
        ' In copy mode it also needs PictureBox109 to have filled ListView35, TextBox46 and
        ' adapter. The usage counter is bumped before any check, so it counts every click, even
        ' one that stops on the check below.
        inkrementacija("7_Make_parts")

        Dim hostApp
        Try
            hostApp = GetObject(, "CATIA.Application")
        Catch
            hostApp = CreateObject("CATIA.Application")
        End Try
        ListView37.Items.Clear()
        ListView38.Items.Clear()
        ListView39.Items.Clear()

        ' Proceeds only when an assembly document is active and the Assembly or PrsConfiguration
        ' workbench is current.
        If (TypeName(hostApp.ActiveDocument) <> "ProductDocument") Or (hostApp.getWorkbenchId <> "Assembly" And hostApp.GetWorkbenchId <> "PrsConfiguration") Then
            Status_ispis("No active document found or wrong Workbench!", Color.Red)
        Else
            Status_ispis("Working...", Color.FromArgb(100, 100, 100))
            '-----------------------------------------------------------------------------------
            '---------------string procesing z.B.: 51_180_PRESS__BUCHSENAUFNAHME____22-80C12345____11-4407081__.CaTPart 
            '-----------------------------------------------------------------------------------

            Dim oSel
            oSel = hostApp.Activedocument.selection
            Dim documentMgr As INFITF.Documents
            Dim myProduct As ProductStructureTypeLib.Product
            Dim prodcoll As ProductStructureTypeLib.Products

            documentMgr = hostApp.Documents
            ' The new parts are inserted under the product chosen earlier with the Add Product
            ' button.
            myProduct = Myprod(1)
            prodcoll = myProduct.Products

            ' Copy mode makes one part per selected body, which keeps ListView37 and ListView35
            ' the same length for the index pairing below. Parts-only mode takes the count from
            ' TextBox47.
            If CheckBox94.Checked Then

                num = ListView35.Items.Count

            ElseIf CheckBox93.Checked = True Then

                If TextBox47.TextLength = 0 Then
                    Status_ispis("ENTER NUMBER Of PARTS", Color.Red)
                    Exit Sub
                End If

                num = TextBox47.Text

            End If

            Dim i As Integer, s As Object, prefix, i_prefix, i_teil_name, i_teil_name2, i_teil_name3, i_dimension, teilnummer As String
            Dim newPartDoc As INFITF.Document

            ' Builds each file name and creates one part per pass. s runs from 0 to num-1.
            For s = 0 To num - 1

                i_prefix = TextBox41.Text
                If CheckBox92.Checked Then

                    ' String plus number is numeric addition under late binding. With start "200"
                    ' the positions are 200, 201, 202 with POS +1, and 200, 202, 204 with POS +2
                    ' (s+s).
                    Pos2 = TextBox42.Text + s

                ElseIf CheckBox91.Checked Then

                    Pos2 = TextBox42.Text + (s + s)

                End If

                i_dimension = TextBox43.Text
                ' Pads the part name with underscores to 25 characters. "SCHNEIDEINSATZ" (14
                ' characters) gets 11 underscores. A 25-character name, the TextBox44 maximum,
                ' gets none.
                i_teil_name = TextBox44.Text & StrDup(25 - TextBox44.TextLength, "_")
                i_teil_name2 = TextBox44.Text
                i_teil_name3 = TextBox45.Text
                ' Assembles prefix_position_dimension__paddedname__drawingno. With defaults 51,
                ' 200 and 00, this gives "51_200_00__" followed by the padded name, "__" and the
                ' TextBox45 text.
                prefix = i_prefix & "_" & Pos2 & "_" & i_dimension & "__" & i_teil_name & "__" & i_teil_name3
                ' Creates a new document from the template in START_PARTS under the current
                ' working directory. The new part becomes the active document, and both save
                ' branches below act on hostApp.ActiveDocument.
                newPartDoc = documentMgr.NewFrom(Environment.CurrentDirectory + "\" + "START_PARTS" + "\" + "00_000_____STARTPART_VW_R26___________11-72D123456.CATPart")
                Dim vWindow As INFITF.Window = hostApp.ActiveWindow


                ' Plain save: the product's part number is set to the built prefix, the file is
                ' saved in the TextBox40 folder as prefix.CATPart, and the document is closed.
                If CheckBox90.Checked = True Then

                    Dim activeDoc
                    activeDoc = hostApp.activedocument
                    Dim partName
                    Dim partite

                    partName = activeDoc.part.name
                    partite = activeDoc.GetItem(partName)
                    partite.PartNumber = prefix

                    activeDoc.SaveAs(TextBox40.Text & "\" & prefix & ".CATPart")

                    activeDoc.Close()

                End If


                ' Save through the external service item. It receives the document, the folder and
                ' two parallel arrays that pair each parameter name with the value at the same
                ' index.
                If CheckBox89.Checked = True Then

                    Dim RRR
                    Dim ExtServices

                    ExtServices = hostApp.GetItem("VWGNTLExternalServicesVBExt")

                    Dim PartDocument

                    PartDocument = hostApp.ActiveDocument

                    ' Both arrays use indices 0 to 9. The position, dimension, part name and
                    ' drawing number come from the values built above, and the rest are fixed
                    ' texts.
                    Dim ParameterSet(9), ParamValuesSet(9)
                    ParameterSet(0) = "P__POS1___PRESS_2"
                    ParameterSet(1) = "P__POS2___PRESS_2"
                    ParameterSet(2) = "P__POS3___PRESS_2"
                    ParameterSet(3) = "P__DOUBLE_BLANK_1"
                    ParameterSet(4) = "P__PART_NAME_25-2__PRESS"
                    ParameterSet(5) = "P__DOUBLE_BLANK_2"
                    ParameterSet(6) = "P__RESOURCE_NO___PRESS"
                    ParameterSet(7) = "___COMPANY"
                    ParameterSet(8) = "___DEPARTMENT"
                    ParameterSet(9) = "___DESIGNER"
                    ParamValuesSet(0) = i_prefix & ""
                    ParamValuesSet(1) = Pos2 & ""
                    ParamValuesSet(2) = i_dimension & ""
                    ParamValuesSet(3) = "__"
                    ParamValuesSet(4) = i_teil_name2 & ""
                    ParamValuesSet(5) = "__"
                    ParamValuesSet(6) = i_teil_name3 & ""
                    ParamValuesSet(7) = "TELTARA AG"
                    ParamValuesSet(8) = "NAME"
                    ParamValuesSet(9) = "NAME"

                    ' The service is given the folder only; the paths collected below assume it
                    ' saves the file as prefix.CATPart in that folder.
                    Try
                        ExtServices.SaveNToolDocument(PartDocument, TextBox40.Text, "P__TOOLING_PRESS_2", "STD_VW", ParameterSet, ParamValuesSet)
                        Status_ispis("Part crated: " & prefix, Color.DarkGreen)
                    Catch
                        MsgBox(CStr(Err.Number) & "::" & Err.Description)
                    End Try

                    PartDocument.close()

                End If


                ' Collects the expected path of each new part. ReDim Preserve to s leaves exactly
                ' num entries after the last pass, even if an earlier run left more.
                ReDim Preserve arrayOfVariantOfBSTR1(s)
                arrayOfVariantOfBSTR1(s) = TextBox40.Text & "\" & prefix & ".CATPart"
                ListView37.Items.Add(prefix)



            Next 's

            ' Inserts every created file under the chosen product in one call.
            prodcoll.AddComponentsFromFiles(arrayOfVariantOfBSTR1, "All")


            ' Fest seite------------------------------------------
            If CheckBox94.Checked Then
                ' Copy mode: i pairs the i-th created part (ListView37) with the i-th selected
                ' body (ListView35).
                For i = 1 To ListView37.Items.Count
                    Dim workDoc As INFITF.Document
                    Dim workProduct As INFITF.CATBaseDispatch
                    Dim Publ, Publid
                    Dim AktivProduktname As String
                    Dim VolisitaFiglio As String

                    ' The source part is found by the name from PictureBox109 (the parent of the
                    ' first selected body) plus ".CATPart".
                    workDoc = documentMgr.Item(TextBox46.Text & ".CATPart")
                    Mypartwork = workDoc.Part

                    ' Fest seite

                    Publ = adapter.publications

                    ' workProduct is the source document's own product, used below to publish
                    ' bodies that are not yet published.
                    AktivProduktname = workDoc.Name
                    workProduct = workDoc.GetItem(AktivProduktname)
                    Publid = Publ.count
                    Dim xx, Publinamerad, Publinameradprod

                    For xx = 1 To Publid
                        Publinamerad = Publ.item(xx).valuation.name
                        Publinameradprod = Publinamerad.substring(0, 5)
                        ' A publication whose valuation name begins with "CATIA" is treated as
                        ' geometry. Its display name is cut after "!" and then after the first
                        ' "/". Example: "A!B/Body.3" gives "Body.3".
                        If Publinameradprod = "CATIA" Then
                            Publinamerad = Publ.item(xx).valuation.displayname
                            ' ListView38 is cleared only at the start of the run, so its list
                            ' grows on each pass of i. Duplicates do no harm because it is only
                            ' searched for membership.
                            VolisitaFiglio = Publinamerad.Substring(Publinamerad.IndexOf("!") + 1)


                            If VolisitaFiglio.Contains("/") Then
                                VolisitaFiglio = VolisitaFiglio.Substring(VolisitaFiglio.IndexOf("/") + 1)
                                ListView38.Items.Add(VolisitaFiglio)
                            Else
                                ListView38.Items.Add(VolisitaFiglio)
                            End If
                        Else
                            Status_ispis("There is publicated parameter ...", Color.DarkOrange)
                        End If

                    Next xx
                    Dim var1, var2

                    ListView39.Clear()

                    Dim Ventana As Integer

                    ' Puts into ListView39 every selected body whose name, trimmed, matches no
                    ' published name.
                    For Ventana = 1 To ListView35.Items.Count

                        Dim textello As String, flagok As Boolean
                        Dim i2 As Integer, textello2 As String

                        textello = ListView35.Items(Ventana - 1).Text

                        flagok = False

                        For i2 = 1 To ListView38.Items.Count

                            textello2 = ListView38.Items(i2 - 1).Text
                            ' Names are compared after trimming, with an exact, case-sensitive
                            ' match.
                            If String.Equals(textello.Trim, textello2.Trim) Then
                                flagok = True
                            End If

                        Next
                        If flagok = False Then

                            ListView39.Items.Add(textello)

                        End If
                    Next


                    ' An empty ListView39 means nothing needs publishing. Otherwise each missing
                    ' body is published under its own name.
                    If ListView39.Items.Count = 0 Then

                        Status_ispis("All selected Body(s) are publicated ...", Color.DarkGreen)

                    Else

                        Dim kk As Integer

                        For kk = 1 To ListView39.Items.Count
                            Dim cdtl As String
                            Dim selrefelem2
                            Dim apubl
                            Dim myParameter
                            Dim myBodyReference
                            Dim BodyRef

                            cdtl = ListView39.Items(kk - 1).Text
                            ' Reference path is "<source document name>/!<body name>". The
                            ' publication gets the body's name and is then bound directly to that
                            ' reference.
                            selrefelem2 = workProduct.CreateReferenceFromName("" & AktivProduktname & "/!" & cdtl & "")
                            apubl = workProduct.publications
                            myParameter = apubl.add(cdtl)
                            apubl.SetDirect(cdtl, selrefelem2)
                            Status_ispis("Body " & ListView39.Items(kk - 1).Text & " publicated ...", Color.DarkGreen)
                        Next

                    End If
                    '--------------------------------------------------------------------------
                    '---------------------------Paste special Link-----------------

                    Dim upisilistu
                    Dim selekcija4, selekcija5, selekcija6
                    Dim ActiveinselUlinku
                    Dim SelGrundk


                    ' Copies body i-1 from the source part to the clipboard. The selection is
                    ' cleared first so only that body is copied.
                    selekcija5 = ListView35.Items(i - 1).Text
                    selekcija4 = Mypartwork.bodies.Item(selekcija5)
                    oSel.clear()
                    oSel.Add(selekcija4)
                    oSel.Copy()

                    ' The target is the i-th new part, looked up by its prefix name plus
                    ' ".CATPart"; it must still be open in the session.
                    SelGrundk = documentMgr.Item(ListView37.Items(i - 1).Text & ".CATPart")
                    oSel.Clear()

                    ActiveinselUlinku = hostApp.ActiveWindow

                    MycopyPart = SelGrundk.Part
                    oSel.Add(MycopyPart)
                    ' "CATPrtResult" pastes the body as a result linked to its source, so the copy
                    ' follows changes to the original.
                    oSel.PasteSpecial("CATPrtResult")
                    selekcija6 = MycopyPart.Bodies.Item(oSel.Item(1).Value.name)

                    oSel.Clear()
                    ' The start part may use either spelling of the main body. NameCheker writes
                    ' the one found into TextBox18, and the pasted body is merged into that body.
                    NameCheker(MycopyPart, "GRUNDKOERPER", "Grundkoerper")
                    MycopyPart.InWorkObject = MycopyPart.Bodies.Item(TextBox18.Text)

                    'Variabilen
                    '---------------------------------------------------------------------------------------------------------------
                    'fest seite pad

                    Add_new_Add(MycopyPart, ListView35.Items(i - 1).Text)
                    ' Before the update, an Add feature merges the pasted body, looked up by the
                    ' source body's name, into the main body. The update then rebuilds the part so
                    ' the merge takes effect.
                    MycopyPart.Update()

                Next

                Status_ispis("Done...", Color.DarkGreen)
            End If
        End If
    End Sub


    Private Sub PictureBox111_MouseHover(sender As Object, e As EventArgs) Handles PictureBox111.MouseHover
        PictureBox111.Image = My.Resources.RUN_2
    End Sub

    Private Sub PictureBox111_MouseLeave(sender As Object, e As EventArgs) Handles PictureBox111.MouseLeave
        PictureBox111.Image = My.Resources.run_2_transparent
    End Sub
    '*******************************************************************************
    '------Add Product
    '******************************************************************************

    Private Sub PictureBox110_Click(sender As Object, e As EventArgs) Handles PictureBox110.Click
        ' Add Product: asks for the target product, records the save folder, pre-fills naming
        ' fields from the product name and suggests the next free position.
        Dim hostApp
        Try
            hostApp = GetObject(, "CATIA.Application")
        Catch
            hostApp = CreateObject("CATIA.Application")
        End Try

        ' New parts are saved next to the active assembly.
        TextBox40.Text = hostApp.ActiveDocument.Path
        Dim documentMgr As INFITF.Documents
        documentMgr = hostApp.Documents
        hostApp.DisplayFileAlerts = False
        Dim myProductDocument As ProductStructureTypeLib.ProductDocument
        myProductDocument = hostApp.ActiveDocument
        Dim mySelection
        mySelection = myProductDocument.Selection

        Dim filterOnPart(0)
        Dim selectedElement As String
        TextBox39.Clear()
        filterOnPart(0) = "Product"
        ' Waits for the user to pick a product; the name of the first selected item is shown in
        ' TextBox39.
        selectedElement = mySelection.SelectElement3(filterOnPart, "Select product", False, CatMultiSelectionMode.catMultiSelTriggWhenUserValidatesSelection, False)
        If mySelection.Count = 0 Then Exit Sub
        TextBox39.Text = mySelection.item(1).value.name

        ' Only names longer than 50 characters are parsed. Shorter names leave the prefix, drawing
        ' number and position fields unchanged.
        If TextBox39.Text.Length > 50 Then
            ' Takes characters 38 to 49 (12 characters, the TextBox45 limit) as the drawing number
            ' and the first two characters as the prefix.
            TextBox45.Text = mySelection.item(1).value.name.Substring(38, 12)
            TextBox41.Text = mySelection.item(1).value.name.Substring(0, 2)
            ListView46.Items.Clear()
            Dim DirPath1 = hostApp.activedocument.path
            ' Lists, in name order, the three-character position (characters 3 to 5) of each file
            ' in the folder that has the same two-character prefix. These are plain string
            ' comparisons; for three digits they keep positions from 200 to 399.
            For Each fileIntfol As String In Directory.GetFiles(DirPath1).OrderBy(Function(entry) entry)
                Dim fileName As String = Path.GetFileName(fileIntfol)
                If fileName.Length > 5 AndAlso TextBox41.Text = fileName.Substring(0, 2) AndAlso fileName.Substring(3, 3) > "199" AndAlso fileName.Substring(3, 3) < "400" Then
                    ListView46.Items.Add(fileName.Substring(3, 3))
                End If


            Next
            ' The next position is the last listed entry plus 1 (or plus 2). Example: last "230"
            ' gives 231 (or 232). With no match, the defaults are 200 and 201.
            If CheckBox92.Checked Then
                If ListView46.Items.Count > 0 Then
                    TextBox42.Text = ListView46.Items(ListView46.Items.Count - 1).Text + 1
                Else
                    TextBox42.Text = "200"
                End If
            End If
            If CheckBox91.Checked Then
                If ListView46.Items.Count > 0 Then
                    TextBox42.Text = ListView46.Items(ListView46.Items.Count - 1).Text + 2
                Else
                    TextBox42.Text = "201"
                End If
            End If
        End If

        '-------------------------------------------------------------------------------
        ReDim Preserve Myprod(mySelection.count)
        ' Keeps the first selected product as the parent for the parts created by
        ' PictureBox111_Click.
        Myprod(1) = mySelection.Item(1).Value
        Status_ispis("Product dodat ...", Color.DarkGreen)
    End Sub


    Private Sub PictureBox110_MouseHover(sender As Object, e As EventArgs) Handles PictureBox110.MouseHover
        PictureBox110.Image = My.Resources.Run3_hover

    End Sub

    Private Sub PictureBox110_MouseLeave(sender As Object, e As EventArgs) Handles PictureBox110.MouseLeave
        PictureBox110.Image = My.Resources.Run_3


    End Sub

    ''' <summary>
    ''' Select Bodies: asks for bodies and lists those that contain shapes. It also records the
    ''' source part's name and the LeafProduct used to look up its publications.
    ''' </summary>
    Private Sub PictureBox109_Click(sender As Object, e As EventArgs) Handles PictureBox109.Click


        Dim hostApp
        Try
            hostApp = GetObject(, "CATIA.Application")
        Catch
            hostApp = CreateObject("CATIA.Application")
        End Try
        Dim myPartDocument As ProductStructureTypeLib.ProductDocument
        myPartDocument = hostApp.ActiveDocument
        Dim mySelection As Selection
        mySelection = myPartDocument.Selection
        ListView35.Items.Clear()

        Dim filterOnBody(0)
        Dim selectedElement As String
        Dim i As Single
        Dim selectionx
        Dim selektovanoootherdocument

        filterOnBody(0) = "Body"
        Status_ispis("Select Body(s)...", Color.FromArgb(100, 100, 100))

        ' The user's selection ends when they validate it; then every selected body is checked.
        selectedElement = mySelection.SelectElement3(filterOnBody, "Select Body(s)", False, CatMultiSelectionMode.catMultiSelTriggWhenUserValidatesSelection, False)
        If mySelection.Count = 0 Then Exit Sub
        For i = 1 To mySelection.Count
            ' Bodies with no shapes are logged in red and left out of ListView35 and MyBodyArray.
            If mySelection.Item(i).Value.Shapes.Count <> 0 Then

                ListView35.Items.Add(mySelection.Item(i).Value.name)
                ReDim Preserve MyBodyArray(mySelection.Count)
                MyBodyArray(i) = mySelection.Item(i).Value
            Else
                Status_ispis("Body " & mySelection.Item(i).Value.name & " is empty, adding is not possible ...", Color.Red)
            End If
        Next
        ' The source part name is the grandparent of the first selected item. It is taken even if
        ' that body was skipped as empty.
        TextBox46.Text = mySelection.Item(1).Value.parent.parent.name
        ' adapter is the LeafProduct of the first selected item; copy mode reads its publications.
        adapter = mySelection.Item(1).LeafProduct
        Status_ispis("Body(s) added ...", Color.DarkGreen)

    End Sub
    Private Sub PictureBox109_MouseHover(sender As Object, e As EventArgs) Handles PictureBox109.MouseHover
        PictureBox109.Image = My.Resources.Select_Bodys

    End Sub
    Private Sub PictureBox109_MouseLeave(sender As Object, e As EventArgs) Handles PictureBox109.MouseLeave
        PictureBox109.Image = My.Resources.selectodys_transparent
    End Sub

    ''' <summary>
    ''' Each checkbox pair (NTool/NO NTool, POS +1/POS +2, copy/parts only) excludes the other:
    ''' checking one unchecks its partner. Unchecking leaves both off.
    ''' </summary>
    Private Sub CheckBox89_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox89.CheckedChanged

        If CheckBox89.Checked = True Then
            CheckBox90.Checked = False
        End If

    End Sub

    Private Sub CheckBox90_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox90.CheckedChanged
        If CheckBox90.Checked = True Then
            CheckBox89.Checked = False
        End If

    End Sub

    Private Sub CheckBox92_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox92.CheckedChanged

        If CheckBox92.Checked = True Then
            CheckBox91.Checked = False
        End If

    End Sub

    Private Sub CheckBox91_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox91.CheckedChanged

        If CheckBox91.Checked = True Then
            CheckBox92.Checked = False
        End If

    End Sub
    '********************************************
    '------------drawing NO Checker...----------
    '********************************************
    Sub check_drawing_no()
        ' Runs on each change to TextBox45. Mid without a length returns the rest of the text, and
        ' each test fires only when the length equals its position, so only the newest character
        ' is checked.
        If IsNumeric(Mid(TextBox45.Text, 1)) Then
            'NUMBER
        Else
            If TextBox45.TextLength = 1 Then
                Status_ispis("DRAWING NO FORMAT ERROR! FIRST TWO CHARACTERS MUST BE NUMBERS", Color.Red)
            End If
        End If
        If IsNumeric(Mid(TextBox45.Text, 2)) Then
            'NUMBER
        Else
            If TextBox45.TextLength = 2 Then
                Status_ispis("DRAWING NO FORMAT ERROR! FIRST TWO CHARACTERS MUST BE NUMBERS", Color.Red)
            End If
        End If
        ' Expected pattern: two digits, "-", two digits, a non-digit at position 6, then digits up
        ' to position 12.
        If Mid(TextBox45.Text, 3) <> "-" And TextBox45.TextLength = 3 Then
            Status_ispis("DRAWING NO FORMAT ERROR! THIRD CHARACTER MUST BE '-' ", Color.Red)
        End If
        If IsNumeric(Mid(TextBox45.Text, 4)) Then
            'NUMBER
        Else
            If TextBox45.TextLength = 4 Then
                Status_ispis("DRAWING NO FORMAT ERROR! TWO CHARACTERS AFTER '-' MUST BE NUMBERS", Color.Red)
            End If
        End If
        If IsNumeric(Mid(TextBox45.Text, 5)) Then
            'NUMBER
        Else
            If TextBox45.TextLength = 5 Then
                Status_ispis("DRAWING NO FORMAT ERROR! TWO CHARACTERS AFTER '-' MUST BE NUMBERS", Color.Red)
            End If
        End If
        ' Position 6 is flagged when it is numeric, the reverse of the other positions.
        If IsNumeric(Mid(TextBox45.Text, 6)) And TextBox45.TextLength = 6 Then
            Status_ispis("DRAWING NO FORMAT ERROR! MUST BE LETTER", Color.Red)
        End If
        If IsNumeric(Mid(TextBox45.Text, 7)) Then
        Else
            If TextBox45.TextLength = 7 Then
                Status_ispis("DRAWING NO FORMAT ERROR! MUST BE NUMBER", Color.Red)
            End If
        End If
        If IsNumeric(Mid(TextBox45.Text, 8)) Then
        Else
            If TextBox45.TextLength = 8 Then
                Status_ispis("DRAWING NO FORMAT ERROR! MUST BE NUMBER", Color.Red)
            End If
        End If
        If IsNumeric(Mid(TextBox45.Text, 9)) Then
        Else
            If TextBox45.TextLength = 9 Then
                Status_ispis("DRAWING NO FORMAT ERROR! MUST BE NUMBER", Color.Red)
            End If
        End If
        If IsNumeric(Mid(TextBox45.Text, 10)) Then
        Else
            If TextBox45.TextLength = 10 Then
                Status_ispis("DRAWING NO FORMAT ERROR! MUST BE NUMBER", Color.Red)
            End If
        End If
        If IsNumeric(Mid(TextBox45.Text, 11)) Then
        Else
            If TextBox45.TextLength = 11 Then
                Status_ispis("DRAWING NO FORMAT ERROR! MUST BE NUMBER", Color.Red)
            End If
        End If
        If IsNumeric(Mid(TextBox45.Text, 12)) Then
        Else
            If TextBox45.TextLength = 12 Then
                Status_ispis("DRAWING NO FORMAT ERROR! MUST BE NUMBER", Color.Red)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Typing, deleting and the value written by PictureBox110 all trigger the check, so a pasted
    ''' or set value is judged only by its final character.
    ''' </summary>
    Private Sub TextBox45_TextChanged(sender As Object, e As EventArgs) Handles TextBox45.TextChanged
        check_drawing_no()
        '--------------------------------------------------------------------------------------------
    End Sub

    Private Sub CheckBox94_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox94.CheckedChanged

        If CheckBox94.Checked = True Then
            CheckBox93.Checked = False
        End If

    End Sub

    Private Sub CheckBox93_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox93.CheckedChanged

        If CheckBox93.Checked = True Then
            CheckBox94.Checked = False
        End If

    End Sub

    Private Sub PictureBox4_Click(sender As Object, e As EventArgs) Handles PictureBox4.Click
        ' Opens the purchase page in the default browser; Mono on Linux opens no URL itself, xdg-open does.
        Dim page = "https://macro-shop.example/?p=1274&preview=true"
        If Environment.OSVersion.Platform = PlatformID.Unix Then Process.Start("xdg-open", page) Else Process.Start(page)
    End Sub
    ''' <summary>
    ''' Copies the chosen part type into the part-name field. The empty last entry matches no
    ''' branch, so it leaves the field unchanged.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged


        If ComboBox1.SelectedItem = "SCHNEIDMESSER" Then
            TextBox44.Text = "SCHNEIDMESSER"

        ElseIf ComboBox1.SelectedItem = "SCHNEIDEINSATZ" Then
            TextBox44.Text = "SCHNEIDEINSATZ"

        ElseIf ComboBox1.SelectedItem = "BUCHSENAUFNAHME" Then
            TextBox44.Text = "BUCHSENAUFNAHME"

        ElseIf ComboBox1.SelectedItem = "LOKALNIEDERHALTER" Then
            TextBox44.Text = "LOKALNIEDERHALTER"

        ElseIf ComboBox1.SelectedItem = "BUTZENBRECHER" Then
            TextBox44.Text = "BUTZENBRECHER"

        ElseIf ComboBox1.SelectedItem = "ABFALRUTSCHE" Then
            TextBox44.Text = "ABFALRUTSCHE"

        ElseIf ComboBox1.SelectedItem = "SCHNEIDSTEMPEL" Then
            TextBox44.Text = "SCHNEIDSTEMPEL"

        ElseIf ComboBox1.SelectedItem = "DRUCKPLATTE" Then
            TextBox44.Text = "DRUCKPLATTE"

        ElseIf ComboBox1.SelectedItem = "HALTEPLATTE" Then
            TextBox44.Text = "HALTEPLATTE"

        ElseIf ComboBox1.SelectedItem = "MULTIHALTEPLATTE" Then
            TextBox44.Text = "MULTIHALTEPLATTE"

        End If
    End Sub
    ''' <summary>
    ''' Marks the user's status on the usage server at startup; closing the form sets it to "Off".
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        web1.UploadString(BaseUrl & "Users/" & Environment.UserName & "/Status.json", "PUT", navodnici & "Onn" & navodnici)

    End Sub
End Class
End Namespace
