Imports System.Reflection
Imports 学生信息管理系统.My

''' <summary>
''' What the tests share: the program's forms as the program reaches them, a fresh database, and
''' the answering of modal windows.
''' </summary>
Friend Module Program
    ''' <summary>
    ''' The folder that holds the program under test, with Config and D_Base.
    ''' </summary>
    Friend ReadOnly Folder As String = MyProject.Forms.StartForm.ReturnPath

    Friend ReadOnly Property Forms() As MyProject.MyForms
        Get
            Return MyProject.Forms
        End Get
    End Property

    ''' <summary>
    ''' Starts from the shipped schema and settings, the data files made anew, with ADMIN logged in.
    ''' </summary>
    Friend Sub Fresh()
        MyProject.Forms.StartForm.SetUser("ADMIN", 0)
        Environment.CurrentDirectory = Folder
        For Each Base As String In Directory.GetFiles(Path.Combine(Folder, "D_Base"), "*.mdb")
            File.Delete(Base)
        Next
        File.WriteAllLines(Path.Combine(Folder, "Config", "BasicSetting.ini"), {"0", "0", "1"})
        File.WriteAllLines(Path.Combine(Folder, "Config", "RecordSetting.ini"), {"1", "1"})
        Directory.CreateDirectory(Path.Combine(Folder, "S_Photo"))
        Directory.CreateDirectory(Path.Combine(Folder, "AttendanceExcel"))
    End Sub

    ''' <summary>
    ''' Runs the action while a timer on this thread answers the modal windows it opens: a message
    ''' box with its first button (OK), any other window with Dialog, or by closing it. Dialog runs
    ''' after the tick, since a timer does not tick again until its handler returns. Returns the
    ''' message texts and window titles in order.
    ''' </summary>
    Friend Function Answering(ByVal Action As Action, Optional ByVal Dialog As Action(Of Form) = Nothing) As List(Of String)
        Dim Texts As New List(Of String)
        Dim Seen As New HashSet(Of Form)
        Using Ticker As New Timer With {.Interval = 50}
            AddHandler Ticker.Tick, Sub()
                                        For Each Box As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal AndAlso Seen.Add(f)).ToList
                                            If Box.GetType.Name = "MessageBoxForm" Then
                                                Texts.Add(Box.GetType.GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(Box))
                                                Box.Controls.OfType(Of Button).First.PerformClick()
                                            Else
                                                Texts.Add(Box.Text)
                                                If Dialog Is Nothing Then Box.Close() Else Box.BeginInvoke(Dialog, Box)
                                            End If
                                        Next
                                    End Sub
            Ticker.Start()
            Action()
        End Using
        ' Disposed here: Mono leaves a closed message box to the finalizer, which fails on it.
        For Each Box As Form In Seen
            Box.Dispose()
        Next
        Return Texts
    End Function

    ''' <summary>
    ''' Stores a student as the Excel import does, every value with a trailing space, with an
    ''' attendance table.
    ''' </summary>
    Friend Sub Seed(ByVal ID As String, ByVal Name As String, ByVal Sex As String, ByVal Grade As String)
        Dim DB As New DB_Connection.DB_Connection
        DB.SetPath(Folder)
        DB.AddStudentInfo((New String() {ID, Name, Sex, "", "汉族", "", "", Grade, "", "", "", "", "", "", "", ""}).Select(Function(v) v & " ").ToArray)
        Dim AR As New AttenceRecord.AttenceRecord
        AR.SetPath(Folder)
        AR.CreatTable(ID)
    End Sub
End Module
