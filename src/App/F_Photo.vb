Imports System.IO

Namespace F_Photo
    ''' <summary>
    ''' Finds a student's photo in the S_Photo folder beside the program.
    ''' </summary>
    Public Class FindPhoto
        ''' <summary>
        ''' Returns the path of S_Photo\学号 with .jpg, .JPG, .bmp or .BMP, spaces stripped from the
        ''' number, or Nothing when there is none.
        ''' </summary>
        Public Function FindStudentPhoto(ByVal ID As String) As String
            Dim Folder As String = System.IO.Path.Combine(System.IO.Path.GetDirectoryName(GetType(FindPhoto).Assembly.Location), "S_Photo")
            For Each Extension As String In New String() {".jpg", ".JPG", ".bmp", ".BMP"}
                Dim Photo As String = System.IO.Path.Combine(Folder, Replace(ID, " ", "") & Extension)
                If File.Exists(Photo) Then Return Photo
            Next
            Return Nothing
        End Function
    End Class
End Namespace
