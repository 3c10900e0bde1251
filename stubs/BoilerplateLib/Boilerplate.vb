' Stand-in for the boilerplate (snippet) library, written from the calls the reports and the
' boilerplate picker make. A library is a folder of snippet files named
' "<category>_<number> <title>.<ext>", for example "attic_01 Attic Insulation.txt": the ID is
' "attic_01", the category "attic" and the title "Attic Insulation".

''' <summary>
''' The snippet files of one folder, read once when the library is made.
''' </summary>
Public Class BoilerplateLibrary

    Private ReadOnly mItems As New List(Of Boilerplate)

    Public Sub New(ByVal folder As String)
        If IO.Directory.Exists(folder) Then
            For Each f As String In IO.Directory.GetFiles(folder).OrderBy(Function(x) x)
                Dim bp As New Boilerplate()
                If bp.ParseFileName(f) Then mItems.Add(bp)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Full path of the snippet with this ID, or "" when there is none.
    ''' </summary>
    Public Function GetFileName(ByVal id As String) As String
        Dim bp As Boilerplate = mItems.Find(Function(x) String.Equals(x.ID, id, StringComparison.OrdinalIgnoreCase))
        Return If(bp Is Nothing, "", bp.FileName)
    End Function

    ''' <summary>
    ''' Snippets of one category (matched without regard to case), in file name order.
    ''' </summary>
    Public Function GetBPfromCategory(ByVal category As String) As List(Of Boilerplate)
        Return mItems.FindAll(Function(x) String.Equals(x.Category, category, StringComparison.OrdinalIgnoreCase))
    End Function

End Class

''' <summary>
''' One snippet file.
''' </summary>
Public Class Boilerplate

    Public Property ID As String = ""
    Public Property Category As String = ""
    Public Property Title As String = ""
    Public Property FileName As String = ""

    ''' <summary>
    ''' Reads ID, category and title from the file name. Returns False (and keeps the old values)
    ''' for a name without a category.
    ''' </summary>
    Public Function ParseFileName(ByVal path As String) As Boolean
        Dim name As String = IO.Path.GetFileNameWithoutExtension(path)
        Dim under As Integer = name.IndexOf("_"c)
        If under <= 0 Then Return False
        Dim space As Integer = name.IndexOf(" "c)
        FileName = path
        ID = If(space > 0, name.Substring(0, space), name)
        Category = name.Substring(0, under)
        Title = If(space > 0, name.Substring(space + 1).Trim(), ID)
        Return True
    End Function

End Class
