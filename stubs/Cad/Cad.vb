' Stand-in for the CAD system (a host program that is not rebuilt here). It holds the interop
' types that the macro window names, with only the members it calls. Application carries the
' ProgId "CATIA.Application" so CreateObject makes it. All instances share one Session, which a
' test or try fills in (active document, workbench, documents, what the next selection prompt
' returns) and which records what the code did to it (Session.Log).
Imports System.Runtime.InteropServices
Imports MECMOD
Imports ProductStructureTypeLib

Namespace INFITF
    Public Enum CatMultiSelectionMode
        catMonoSel = 0
        catMultiSelTriggWhenSelPerf = 1
        catMultiSelTriggWhenUserValidatesSelection = 2
    End Enum

    Public Class CATBaseDispatch
        Public Property Name As String
        Public Property Parent As Object
        Public ReadOnly Property Publications As New Publications
        Public Function CreateReferenceFromName(refName As String) As Reference
            ' Named like the geometry references the session holds; the display name is the path given.
            Return New Reference With {.Name = "CATIAReference", .DisplayName = refName}
        End Function
    End Class

    Public Class Reference
        Inherits CATBaseDispatch
        Public Property DisplayName As String
    End Class

    Public Class Window
        Inherits CATBaseDispatch
    End Class

    ''' <summary>The one CAD session that every Application instance drives.</summary>
    Public Class Session
        Public Documents As New Documents
        Public ActiveDocument As Document
        Public WorkbenchId As String = "Assembly"
        ''' <summary>What the next SelectElement3 prompt returns.</summary>
        Public NextSelection As New List(Of SelectedElement)
        Public Clipboard As Object
        Public Log As New List(Of String)
    End Class

    <ComVisible(True), ProgId("CATIA.Application")>
    Public Class Application
        Inherits CATBaseDispatch
        Public Shared Session As New Session
        Public Property DisplayFileAlerts As Boolean = True
        Public ReadOnly Property SettingControllers As New SettingControllers
        Public ReadOnly Property ActiveDocument As Document
            Get
                Return Session.ActiveDocument
            End Get
        End Property
        Public ReadOnly Property Documents As Documents
            Get
                Return Session.Documents
            End Get
        End Property
        Public ReadOnly Property ActiveWindow As Window
            Get
                Return New Window With {.Name = ActiveDocument?.Name}
            End Get
        End Property
        Public Function GetWorkbenchId() As String
            Return Session.WorkbenchId
        End Function
        Public Function GetItem(itemName As String) As Object
            If itemName = "VWGNTLExternalServicesVBExt" Then Return New NToolServices
            Throw New ArgumentException("No item " & itemName)
        End Function
    End Class

    ''' <summary>The external save service: saves a part under the name built from its parameters.</summary>
    Public Class NToolServices
        Public Sub SaveNToolDocument(doc As Object, folder As String, toolType As String, standard As String, names As Object, values As Object)
            ' The part name parameter is padded with "_" to 25 characters.
            Dim fileName As String = values(0) & "_" & values(1) & "_" & values(2) & values(3) &
                CStr(values(4)).PadRight(25, "_"c) & values(5) & values(6) & ".CATPart"
            doc.Product.PartNumber = Left(fileName, fileName.Length - 8)
            doc.SaveAs(folder & "\" & fileName)
            Application.Session.Log.Add("NTool " & toolType & " " & standard & " " & fileName)
        End Sub
    End Class

    Public Class Document
        Inherits CATBaseDispatch
        Public Property Path As String = ""
        Public Property Saved As Boolean
        Public ReadOnly Property Selection As New Selection
        Public Property Product As Product
        Public Property Part As Part
        Public Shadows Property Name As String
            Get
                ' An unsaved document is named after its part number.
                If Not Saved AndAlso Product IsNot Nothing AndAlso Part IsNot Nothing Then Return Product.PartNumber & ".CATPart"
                Return MyBase.Name
            End Get
            Set(value As String)
                MyBase.Name = value
            End Set
        End Property
        Public Function GetItem(itemName As String) As Product
            Return Product
        End Function
        Public Sub SaveAs(fileName As String)
            ' Writes a short text file instead of a CAD document, as the real SaveAs would.
            File.WriteAllText(fileName, "part " & Product.PartNumber)
            Saved = True
            MyBase.Name = System.IO.Path.GetFileName(fileName.Replace("\", "/"))
            Application.Session.Log.Add("SaveAs " & fileName)
        End Sub
        Public Sub Close()
            Dim s = Application.Session
            s.Documents.List.Remove(Me)
            If s.ActiveDocument Is Me Then s.ActiveDocument = s.Documents.List.FirstOrDefault()
            s.Log.Add("Close " & Name)
        End Sub
    End Class

    Public Class Documents
        Public ReadOnly List As New List(Of Document)
        Private newCount As Integer
        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property
        Public Function Item(docName As String) As Document
            Dim found = List.FirstOrDefault(Function(d) d.Name = docName)
            If found Is Nothing Then Throw New ArgumentException("No document " & docName)
            Return found
        End Function
        ''' <summary>Makes a new part document from a start part that must exist; it becomes active.</summary>
        Public Function NewFrom(fileName As String) As Document
            If Not File.Exists(fileName) Then Throw New FileNotFoundException("No start part", fileName)
            newCount += 1
            ' The new part is built fresh, with one body "Grundkoerper" holding one shape. The
            ' start part's content is never read, unlike the real NewFrom, which copies it.
            Dim doc As PartDocument = PartDocument.Create("Part" & newCount, "")
            List.Add(doc)
            Application.Session.ActiveDocument = doc
            Application.Session.Log.Add("NewFrom " & System.IO.Path.GetFileName(fileName.Replace("\", "/")))
            Return doc
        End Function
    End Class

    Public Class SelectedElement
        Public Property Value As Object
        Public Property LeafProduct As Object
    End Class

    Public Class Selection
        Public ReadOnly Items As New List(Of SelectedElement)
        Public ReadOnly Property VisProperties As New VisPropertySet
        Public ReadOnly Property Count As Integer
            Get
                Return Items.Count
            End Get
        End Property
        Public Function Item(index As Integer) As SelectedElement
            Return Items(index - 1)
        End Function
        ''' <summary>The prompt answers with what the session holds for the next selection.</summary>
        Public Function SelectElement3(filter As Object, message As String, objectSelectionBeforeCommandUse As Boolean, mode As CatMultiSelectionMode, tooltip As Boolean) As String
            Items.Clear()
            Items.AddRange(Application.Session.NextSelection)
            Application.Session.Log.Add("Prompt " & message)
            Return If(Items.Count > 0, "Normal", "Cancel")
        End Function
        Public Sub Clear()
            Items.Clear()
        End Sub
        Public Sub Add(value As Object)
            Items.Add(New SelectedElement With {.Value = value})
        End Sub
        Public Sub Copy()
            Application.Session.Clipboard = Items(0).Value
        End Sub
        ''' <summary>Pastes the copied body into the selected part; the pasted body is then selected.</summary>
        Public Sub PasteSpecial(format As String)
            ' The format is only logged, and only the body's name and shape count are carried
            ' over, whereas the real paste brings in the geometry in the given format.
            Dim source As Body = Application.Session.Clipboard
            Dim target As Part = Items(0).Value
            Dim pasted As Body = target.Bodies.Add()
            pasted.Name = source.Name
            pasted.Shapes.Count = source.Shapes.Count
            Items.Clear()
            Add(pasted)
            Application.Session.Log.Add("PasteSpecial " & format & " " & source.Name & " into " & target.Name)
        End Sub
    End Class

    Public Class VisPropertySet
        Public Sub SetRealColor(r As Integer, g As Integer, b As Integer, inheritance As Integer)
            ' This only logs, and inheritance is ignored; the real call recolors the selected
            ' elements.
            Application.Session.Log.Add("Color " & r & "," & g & "," & b)
        End Sub
    End Class

    Public Class SettingControllers
        Public Function Item(controllerName As String) As SettingController
            ' Each call gives a new controller whose modes start at 0, so a value set through one
            ' controller is not seen through the next, unlike the real controllers, which reflect
            ' the actual settings.
            Return New SettingController
        End Function
    End Class

    Public Class SettingController
        Public Property RedundancyMode As Integer
        Public Property PasteComponentMode As Integer
        ''' <summary>
        ''' Empty here; the real call writes the controller's settings to the settings repository.
        ''' </summary>
        Public Sub SaveRepository()
        End Sub
    End Class
End Namespace

Namespace MECMOD
    Public Class PartDocument
        Inherits INFITF.Document
        ''' <summary>A part document holding one product and a part with the main body "Grundkoerper".</summary>
        Public Shared Function Create(partNumber As String, path As String) As PartDocument
            Dim doc As New PartDocument With {.Path = path}
            doc.Product = New Product With {.Name = partNumber, .PartNumber = partNumber, .Parent = doc}
            doc.Part = New Part With {.Name = partNumber, .Parent = doc}
            doc.Part.Bodies.Add().Name = "Grundkoerper"
            doc.Part.Bodies.Item(1).Shapes.Count = 1
            Return doc
        End Function
    End Class

    Public Class Part
        Inherits INFITF.CATBaseDispatch
        Public ReadOnly Bodies As Bodies
        Public ReadOnly HybridBodies As New List(Of Object)
        Public ReadOnly ShapeFactory As ShapeFactory
        Public Property InWorkObject As Object
        Public Sub New()
            Bodies = New Bodies(Me)
            ShapeFactory = New ShapeFactory(Me)
        End Sub
        Public Sub Update()
            ' This only logs; the real Update recomputes the part.
            INFITF.Application.Session.Log.Add("Update " & Name)
        End Sub
        Public Function FindObjectByName(objectName As String) As Object
            Return Bodies.List.FirstOrDefault(Function(b) b.Name = objectName)
        End Function
    End Class

    Public Class Bodies
        Inherits INFITF.CATBaseDispatch
        Public ReadOnly List As New List(Of Body)
        Public Sub New(owner As Part)
            Parent = owner
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property
        Public Function Item(index As Object) As Body
            If TypeOf index Is String Then
                Dim found = List.FirstOrDefault(Function(b) b.Name = index)
                If found Is Nothing Then Throw New ArgumentException("No body " & index)
                Return found
            End If
            Return List(index - 1)
        End Function
        Public Function Add() As Body
            Dim b As New Body With {.Name = "Body." & (List.Count + 1), .Parent = Me}
            List.Add(b)
            Return b
        End Function
    End Class

    Public Class Body
        Inherits INFITF.CATBaseDispatch
        Public ReadOnly Property Shapes As New Shapes
        Public ReadOnly Property Features As New List(Of String)
    End Class

    Public Class Shapes
        Public Property Count As Integer
    End Class

    Public Class ShapeFactory
        Private ReadOnly owner As Part
        Public Sub New(part As Part)
            owner = part
        End Sub
        ''' <summary>Merges a body into the in-work body.</summary>
        Public Function AddNewAdd(body As Body) As INFITF.CATBaseDispatch
            Return AddFeature("Add", body)
        End Function
        Public Function AddNewRemove(body As Body) As INFITF.CATBaseDispatch
            Return AddFeature("Remove", body)
        End Function
        Private Function AddFeature(kind As String, body As Body) As INFITF.CATBaseDispatch
            Dim target As Body = owner.InWorkObject
            ' Records a text entry in the target body instead of building a boolean feature, so a
            ' test reads Features to see what was merged.
            target.Features.Add(kind & " " & body.Name)
            INFITF.Application.Session.Log.Add(kind & " " & body.Name & " into " & owner.Name & "/" & target.Name)
            Return New INFITF.CATBaseDispatch With {.Name = kind, .Parent = target}
        End Function
    End Class
End Namespace

Namespace ProductStructureTypeLib
    Public Class ProductDocument
        Inherits INFITF.Document
    End Class

    Public Class Product
        Inherits INFITF.CATBaseDispatch
        Public Property PartNumber As String
        Public ReadOnly Property Products As New Products
    End Class

    Public Class Products
        Public ReadOnly List As New List(Of Product)
        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property
        ''' <summary>Adds a product for each file, and opens each file's document in the session.</summary>
        Public Sub AddComponentsFromFiles(files As Object, kind As String)
            ' The kind argument is ignored here.
            For Each f As String In files
                If Not File.Exists(f) Then Throw New FileNotFoundException("No file", f)
                Dim number = System.IO.Path.GetFileNameWithoutExtension(f.Replace("\", "/"))
                Dim doc As PartDocument = PartDocument.Create(number, System.IO.Path.GetDirectoryName(f.Replace("\", "/")))
                doc.Saved = True
                doc.Name = number & ".CATPart"
                INFITF.Application.Session.Documents.List.Add(doc)
                List.Add(doc.Product)
                INFITF.Application.Session.Log.Add("AddComponent " & number)
            Next
        End Sub
    End Class

    Public Class Publications
        Public ReadOnly List As New List(Of Publication)
        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property
        Public Function Item(index As Integer) As Publication
            Return List(index - 1)
        End Function
        Public Function Add(publicationName As String) As Publication
            Dim p As New Publication With {.Name = publicationName}
            List.Add(p)
            INFITF.Application.Session.Log.Add("Publish " & publicationName)
            Return p
        End Function
        Public Sub SetDirect(publicationName As String, target As INFITF.Reference)
            List.First(Function(p) p.Name = publicationName).Valuation = target
        End Sub
    End Class

    Public Class Publication
        Inherits INFITF.CATBaseDispatch
        Public Property Valuation As INFITF.Reference
    End Class
End Namespace
