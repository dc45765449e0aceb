' Stand-in for Syncfusion.DocIO (WordDocument, MailMerge, MailMergeDataTable, FormatType) (Syncfusion is not
' served by a registry here): the work is handed on to the Open XML SDK (DocumentFormat.OpenXml). Open reads
' a Word (.docx) file or its Flat OPC XML text, MailMerge.Execute fills its MERGEFIELDs by name,
' MailMerge.ExecuteGroup repeats the region between the TableStart:Name and TableEnd:Name fields once per
' item (filling fields from the item's properties), and Save writes the result as .docx. A file the SDK
' cannot read (such as a binary .doc) makes Open throw.
Imports System.Collections
Imports System.ComponentModel
Imports System.IO
Imports System.Linq
Imports DocumentFormat.OpenXml
Imports DocumentFormat.OpenXml.Packaging
Imports DocumentFormat.OpenXml.Wordprocessing

Namespace Syncfusion.DocIO
    Public Enum FormatType
        Automatic
        Doc
        Docx
    End Enum
End Namespace

Namespace Syncfusion.DocIO.DLS
    Public Class MailMergeDataTable
        Public Sub New(groupName As String, sourceData As IEnumerable)
            Me.GroupName = groupName
            Me.SourceData = sourceData
        End Sub
        Public ReadOnly Property GroupName As String
        Public ReadOnly Property SourceData As IEnumerable
    End Class

    Public Class WordDocument
        Implements IDisposable

        Private _stream As MemoryStream
        Private _doc As WordprocessingDocument

        Public Sub New()
            MailMerge = New MailMerge(Me)
        End Sub

        Public Sub New(path As String)
            Me.New()
            Open(path)
        End Sub

        Public ReadOnly Property MailMerge As MailMerge

        Public Sub Open(path As String)
            Close()
            _stream = New MemoryStream()
            Dim bytes = File.ReadAllBytes(path)
            If bytes.Length > 1 AndAlso bytes(0) = AscW("P"c) AndAlso bytes(1) = AscW("K"c) Then
                _stream.Write(bytes, 0, bytes.Length)
                _doc = WordprocessingDocument.Open(_stream, True)
            Else
                ' A Word package written out as XML text (Flat OPC), as the program's templates ship.
                _doc = WordprocessingDocument.FromFlatOpcString(File.ReadAllText(path))
            End If
        End Sub

        ''' <summary>The body, headers and footers of the open document.</summary>
        Friend Function Roots() As List(Of OpenXmlElement)
            Dim result As New List(Of OpenXmlElement)
            If _doc Is Nothing Then Throw New InvalidOperationException("No document is open.")
            Dim main = _doc.MainDocumentPart
            result.Add(main.Document.Body)
            For Each h In main.HeaderParts
                result.Add(h.Header)
            Next
            For Each f In main.FooterParts
                result.Add(f.Footer)
            Next
            Return result
        End Function

        Public Sub Save(path As String, type As FormatType)
            If _doc Is Nothing Then Throw New InvalidOperationException("No document is open.")
            _doc.MainDocumentPart.Document.Save()
            _doc.Clone(path).Dispose()
        End Sub

        Public Sub Close()
            _doc?.Dispose()
            _stream?.Dispose()
            _doc = Nothing
            _stream = Nothing
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub
    End Class

    Public Class MailMerge
        Private ReadOnly _owner As WordDocument

        Friend Sub New(owner As WordDocument)
            _owner = owner
        End Sub

        ''' <summary>Fills each MERGEFIELD named in fieldNames with the value at the same position.</summary>
        Public Sub Execute(fieldNames As String(), fieldValues As String())
            For Each root In _owner.Roots()
                For Each f In MergeField.Find(root)
                    Dim i = Array.FindIndex(fieldNames, Function(n) String.Equals(n, f.Name, StringComparison.OrdinalIgnoreCase))
                    If i >= 0 Then f.Replace(If(i < fieldValues.Length, fieldValues(i), ""))
                Next
            Next
        End Sub

        ''' <summary>Repeats the group region once per item of the table's data.</summary>
        Public Sub ExecuteGroup(table As MailMergeDataTable)
            For Each root In _owner.Roots()
                Dim fields = MergeField.Find(root)
                Dim first = fields.FirstOrDefault(Function(f) f.IsMark("TableStart:", table.GroupName) OrElse f.IsMark("BeginGroup:", table.GroupName))
                Dim last = fields.FirstOrDefault(Function(f) f.IsMark("TableEnd:", table.GroupName) OrElse f.IsMark("EndGroup:", table.GroupName))
                If first Is Nothing OrElse last Is Nothing Then Continue For
                Dim region = RegionOf(first.Anchor, last.Anchor)
                If region.Count = 0 Then Continue For
                For Each item In If(table.SourceData, New Object() {})
                    For Each part In region
                        Dim copy = part.CloneNode(True)
                        region(0).InsertBeforeSelf(copy)
                        For Each f In MergeField.Find(copy)
                            If f.IsMark("TableStart:", Nothing) OrElse f.IsMark("TableEnd:", Nothing) OrElse
                               f.IsMark("BeginGroup:", Nothing) OrElse f.IsMark("EndGroup:", Nothing) Then
                                f.Replace("")
                            ElseIf item IsNot Nothing Then
                                Dim p = TypeDescriptor.GetProperties(item).Find(f.Name, True)
                                If p IsNot Nothing Then f.Replace(Convert.ToString(p.GetValue(item)))
                            End If
                        Next
                    Next
                Next
                For Each part In region
                    part.Remove()
                Next
            Next
        End Sub

        ''' <summary>The table rows, or else the sibling blocks, from the start mark to the end mark.</summary>
        Private Shared Function RegionOf(startAt As OpenXmlElement, endAt As OpenXmlElement) As List(Of OpenXmlElement)
            Dim result As New List(Of OpenXmlElement)
            Dim startRow = startAt.Ancestors(Of TableRow)().FirstOrDefault()
            Dim endRow = endAt.Ancestors(Of TableRow)().FirstOrDefault()
            Dim a As OpenXmlElement, b As OpenXmlElement
            If startRow IsNot Nothing AndAlso endRow IsNot Nothing AndAlso startRow.Parent Is endRow.Parent Then
                a = startRow : b = endRow
            Else
                a = startAt.Ancestors(Of Paragraph)().FirstOrDefault()
                b = endAt.Ancestors(Of Paragraph)().FirstOrDefault()
                If a Is Nothing OrElse b Is Nothing Then Return result
                While a.Parent IsNot Nothing AndAlso Not b.Ancestors().Contains(a.Parent) AndAlso a.Parent IsNot b.Parent
                    a = a.Parent
                End While
                While b.Parent IsNot a.Parent AndAlso b.Parent IsNot Nothing
                    b = b.Parent
                End While
                If a.Parent IsNot b.Parent Then Return result
            End If
            Dim e = a
            While e IsNot Nothing
                result.Add(e)
                If e Is b Then Exit While
                e = e.NextSibling()
            End While
            Return result
        End Function
    End Class

    ''' <summary>One MERGEFIELD in a document: a simple field or the runs of a complex field.</summary>
    Friend Class MergeField
        Public Name As String
        Private _simple As SimpleField
        Private _runs As List(Of Run)

        Public ReadOnly Property Anchor As OpenXmlElement
            Get
                Return If(_simple, CType(_runs(0), OpenXmlElement))
            End Get
        End Property

        Public Function IsMark(prefix As String, group As String) As Boolean
            Return Name.StartsWith(prefix, StringComparison.OrdinalIgnoreCase) AndAlso
                (group Is Nothing OrElse String.Equals(Name.Substring(prefix.Length), group, StringComparison.OrdinalIgnoreCase))
        End Function

        Private Shared Function FieldName(instruction As String) As String
            Dim parts = instruction.Trim().Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
            If parts.Length < 2 OrElse Not parts(0).Equals("MERGEFIELD", StringComparison.OrdinalIgnoreCase) Then Return Nothing
            Return parts(1).Trim(""""c)
        End Function

        Public Shared Function Find(root As OpenXmlElement) As List(Of MergeField)
            Dim result As New List(Of MergeField)
            For Each s In root.Descendants(Of SimpleField)().ToList()
                Dim n = FieldName(If(s.Instruction?.Value, ""))
                If n IsNot Nothing Then result.Add(New MergeField With {.Name = n, ._simple = s})
            Next
            Dim runs As List(Of Run) = Nothing
            Dim instr As New System.Text.StringBuilder
            Dim depth = 0
            For Each r In root.Descendants(Of Run)().ToList()
                Dim fc = r.GetFirstChild(Of FieldChar)()
                If fc IsNot Nothing AndAlso fc.FieldCharType?.Value = FieldCharValues.Begin Then
                    depth += 1
                    If depth = 1 Then runs = New List(Of Run) : instr.Clear()
                End If
                If runs IsNot Nothing Then runs.Add(r)
                If depth = 1 Then
                    For Each t In r.Elements(Of FieldCode)()
                        instr.Append(t.Text)
                    Next
                End If
                If fc IsNot Nothing AndAlso fc.FieldCharType?.Value = FieldCharValues.End Then
                    depth -= 1
                    If depth = 0 AndAlso runs IsNot Nothing Then
                        Dim n = FieldName(instr.ToString())
                        If n IsNot Nothing Then result.Add(New MergeField With {.Name = n, ._runs = runs})
                        runs = Nothing
                    End If
                    depth = System.Math.Max(depth, 0)
                End If
            Next
            Return result
        End Function

        ''' <summary>Puts a run with the text in place of the field.</summary>
        Public Sub Replace(value As String)
            Dim props As RunProperties
            If _simple IsNot Nothing Then
                props = _simple.Descendants(Of RunProperties)().FirstOrDefault()
            Else
                props = _runs.Select(Function(r) r.RunProperties).FirstOrDefault(Function(p) p IsNot Nothing)
            End If
            Dim run As New Run()
            If props IsNot Nothing Then run.Append(props.CloneNode(True))
            run.Append(New Text(If(value, "")) With {.Space = SpaceProcessingModeValues.Preserve})
            If _simple IsNot Nothing Then
                _simple.InsertBeforeSelf(run)
                _simple.Remove()
            Else
                _runs(0).InsertBeforeSelf(run)
                For Each r In _runs
                    r.Remove()
                Next
            End If
        End Sub
    End Class
End Namespace
