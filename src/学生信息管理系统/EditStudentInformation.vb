''' <summary>
''' Display with every field but 学号 editable and a photo chooser; saving writes the row back by
''' 学号 and stores a newly chosen photo as S_Photo\学号 with its extension.
''' </summary>
Public Class EditStudentInformation
    Inherits Display

    Friend WithEvents ChoicePhotoButton As New Button With {.Text = "选择照片", .Enabled = False}
    Friend WithEvents SaveButton As New Button With {.Text = "保存"}
    Private PhotoFile As String = Nothing

    Public Sub New()
        MyBase.New()
        For Each Box As TextBox In Controls.OfType(Of TextBox)()
            Box.ReadOnly = Box Is SchoolID
            Box.TabStop = Not Box.ReadOnly
        Next
        ' Placed by the photo box above them, since Display has been scaled to the font by now.
        Dim Height As Integer = (PostNumber.Top - StudentPhoto.Bottom - 6) \ 2
        ChoicePhotoButton.SetBounds(StudentPhoto.Left, StudentPhoto.Bottom + 2, StudentPhoto.Width, Height)
        SaveButton.SetBounds(StudentPhoto.Left, ChoicePhotoButton.Bottom + 2, StudentPhoto.Width, Height)
        Controls.Add(ChoicePhotoButton)
        Controls.Add(SaveButton)
        ChoicePhotoButton.BringToFront()
        SaveButton.BringToFront()
    End Sub

    Private Sub ChoicePhotoButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChoicePhotoButton.Click
        Using Dialog As New OpenFileDialog With {.Filter = "照片(*.jpg;*.bmp)|*.jpg;*.JPG;*.bmp;*.BMP"}
            If Dialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                PhotoFile = Dialog.FileName
                StudentPhoto.Image = Image.FromFile(PhotoFile)
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Writes the 16 values to the database; returns whether they were stored.
    ''' </summary>
    Protected Overridable Function Store(ByVal Info() As String) As Boolean
        Dim DB1 As New DB_Connection.DB_Connection
        DB1.SetPath(StartForm.ReturnPath)
        DB1.UpdateStudentInfo(Info)
        Return True
    End Function

    Private Sub SaveButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveButton.Click
        Dim Info() As String = {SchoolID.Text, StudentName.Text, Sex.Text, PhoneNumber.Text, Nation.Text, Dormitory.Text, PersonalID.Text, Grade.Text,
                                Major.Text, InClass.Text, Party.Text, HomeAddress.Text, PostNumber.Text, FNumber.Text, MNumber.Text, Tips.Text}
        If Not Store(Info) Then Exit Sub
        If PhotoFile IsNot Nothing Then
            IO.File.Copy(PhotoFile, StartForm.ReturnPath + "\S_Photo\" + Replace(SchoolID.Text, " ", "") + IO.Path.GetExtension(PhotoFile), True)
        End If
        MsgBox("保存学生信息成功！")
        Me.Close()
    End Sub
End Class
