' STAND-IN for Microsoft Word (Microsoft.Office.Interop.Word). Word is a host program and is not
' rebuilt; there is no COM here. Only the members the program calls, doing the real work on the
' template files as plain UTF-8 text: Open reads a file and makes it the active document, Find
' finds or replaces text, a table stands where its range was (one line a row, cells separated by
' tabs), Close writes every open document back to its file ("save changes": yes) and closes it.
Namespace Microsoft.Office.Interop.Word

    Public Enum WdReplace
        wdReplaceNone = 0
        wdReplaceAll = 2
    End Enum

    Public Class Application
        Public Property Visible As Boolean = True
        Public ReadOnly Property Documents As New Documents(Me)
        Public Property ActiveDocument As Document

        ''' <summary>The whole active document (the cursor stays at its start).</summary>
        Public ReadOnly Property Selection As Range
            Get
                Return ActiveDocument.Content
            End Get
        End Property

        ''' <summary>Nothing is left to do: the program closes its documents first.</summary>
        Public Sub Quit()
        End Sub
    End Class

    Public Class Documents
        Private ReadOnly Word As Application
        Private ReadOnly Открытые As New List(Of Document)

        Friend Sub New(ByVal word As Application)
            Me.Word = word
        End Sub

        Public Function Open(ByVal FileName As String) As Document
            Dim doc As New Document(FileName)
            Открытые.Add(doc)
            Word.ActiveDocument = doc
            Return doc
        End Function

        Public Sub Close()
            For Each doc As Document In Открытые
                doc.Save()
            Next
            Открытые.Clear()
            Word.ActiveDocument = Nothing
        End Sub
    End Class

    Public Class Document
        Public ReadOnly Property FullName As String
        Public ReadOnly Property Tables As New Tables
        Friend Text As String

        Friend Sub New(ByVal fileName As String)
            FullName = fileName
            Text = IO.File.ReadAllText(fileName, System.Text.Encoding.UTF8)
        End Sub

        Public ReadOnly Property Content As Range
            Get
                Return New Range(Me, 0, Text.Length)
            End Get
        End Property

        Friend Sub Save()
            Dim result As String = Text
            For i As Integer = 0 To Tables.Count - 1
                result = result.Replace(Tables.Marker(i), Tables(i).ToString())
            Next
            IO.File.WriteAllText(FullName, result, New System.Text.UTF8Encoding(False))
        End Sub
    End Class

    ''' <summary>A span of a document's text; a table cell's range belongs to no document.</summary>
    Public Class Range
        Private ReadOnly Doc As Document
        Private ЯчейкаТекст As String = ""
        Public Property Start As Integer
        Public Property [End] As Integer
        Public ReadOnly Property Find As Find

        Friend Sub New(ByVal doc As Document, ByVal start As Integer, ByVal [end] As Integer)
            Me.Doc = doc
            Me.Start = start
            Me.End = [end]
            Find = New Find(Me)
        End Sub

        Public Property Text As String
            Get
                If Doc Is Nothing Then Return ЯчейкаТекст
                Return Doc.Text.Substring(Start, [End] - Start)
            End Get
            Set(ByVal value As String)
                If Doc Is Nothing Then
                    ЯчейкаТекст = value
                Else
                    Doc.Text = Doc.Text.Substring(0, Start) & value & Doc.Text.Substring([End])
                    [End] = Start + value.Length
                End If
            End Set
        End Property
    End Class

    Public Class Find
        Private ReadOnly Owner As Range
        Public Property Text As String = ""
        Public ReadOnly Property Replacement As New Replacement

        Friend Sub New(ByVal owner As Range)
            Me.Owner = owner
        End Sub

        Public Sub ClearFormatting()
        End Sub

        ''' <summary>
        ''' Without Replace: moves the range onto the first match inside it. With wdReplaceAll:
        ''' replaces every match inside the range. True when something was found.
        ''' </summary>
        Public Function Execute(Optional ByVal Replace As WdReplace = WdReplace.wdReplaceNone) As Boolean
            Dim текст As String = Owner.Text
            Dim позиция As Integer = текст.IndexOf(Text, StringComparison.Ordinal)
            If Text = "" OrElse позиция < 0 Then Return False
            If Replace = WdReplace.wdReplaceAll Then
                Owner.Text = текст.Replace(Text, Replacement.Text)
            Else
                Owner.Start += позиция
                Owner.End = Owner.Start + Text.Length
            End If
            Return True
        End Function
    End Class

    Public Class Replacement
        Public Property Text As String = ""

        Public Sub ClearFormatting()
        End Sub
    End Class

    Public Class Tables
        Inherits List(Of Table)

        Friend Function Marker(ByVal index As Integer) As String
            Return ChrW(&HE000 + index)
        End Function

        ''' <summary>Puts a new empty table in place of the range's text.</summary>
        Public Overloads Function Add(ByVal Range As Range, ByVal NumRows As Integer, ByVal NumColumns As Integer) As Table
            Dim tbl As New Table(NumRows, NumColumns)
            Range.Text = Marker(Count)
            MyBase.Add(tbl)
            Return tbl
        End Function
    End Class

    Public Class Table
        Private ReadOnly Ячейки(,) As Cell

        Friend Sub New(ByVal rows As Integer, ByVal columns As Integer)
            ReDim Ячейки(rows - 1, columns - 1)
            For r As Integer = 0 To rows - 1
                For c As Integer = 0 To columns - 1
                    Ячейки(r, c) = New Cell
                Next
            Next
        End Sub

        ''' <summary>Row and column count from 1, as in Word.</summary>
        Public Function Cell(ByVal Row As Integer, ByVal Column As Integer) As Cell
            Return Ячейки(Row - 1, Column - 1)
        End Function

        Public Overrides Function ToString() As String
            Dim строки As New List(Of String)
            For r As Integer = 0 To Ячейки.GetLength(0) - 1
                Dim ячейкиСтроки As New List(Of String)
                For c As Integer = 0 To Ячейки.GetLength(1) - 1
                    ячейкиСтроки.Add(Ячейки(r, c).Range.Text)
                Next
                строки.Add(String.Join(vbTab, ячейкиСтроки))
            Next
            Return String.Join(Environment.NewLine, строки)
        End Function
    End Class

    Public Class Cell
        Public ReadOnly Property Range As New Range(Nothing, 0, 0)
    End Class

End Namespace
