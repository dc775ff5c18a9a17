''' <summary>
''' Lets the user choose a directory for temporary files when one is needed, and stores the choice
''' in AltTempDir.location. On load, the instruction label is filled in with the package name and
''' the length limit. Browse only records a path that is shorter than AltTempDir.lmax and passes a
''' real write test. Ok closes the dialog only once a location has been set.
''' </summary>
Public Class NeedAlternateTempDir
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

    Private Sub NeedAlternateTempDir_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The designer text holds the placeholders _PKG_ and _NCHARS_, and each is replaced in
        ' turn.
        Label1.Text = System.Text.RegularExpressions.Regex.Replace(System.Text.RegularExpressions.Regex.Replace(Label1.Text, "_PKG_", Pkg.name), "_NCHARS_", CStr(AltTempDir.lmax))
    End Sub

    Private Sub Browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Browse.Click
        Dim selected_dir As String
        Dim PathIsShortEnough As Boolean

        PathIsShortEnough = False

        FolderBrowserDialog1.ShowDialog()
        selected_dir = FolderBrowserDialog1.SelectedPath
        ' An empty SelectedPath does nothing, so any earlier choice is kept.
        If selected_dir.Length > 0 Then
            ' The comparison is strict, so with lmax = 100 a 99-character path is accepted and a
            ' 100-character one is rejected.
            If selected_dir.Length < AltTempDir.lmax Then
                PathIsShortEnough = True
            End If
            If PathIsShortEnough Then
                If IsWritableDirectory(selected_dir) Then
                    AltTempDir.location = selected_dir
                    lblAltTempDir.Text = selected_dir
                Else
                    MsgBox("Selected directory (" & selected_dir & ") is not writable.", MsgBoxStyle.Critical, Pkg.name & " temporary files")
                End If
            Else
                MsgBox("Selected directory path (" & selected_dir & ") is " & selected_dir.Length & " characters long, which exceeds allowed length.", MsgBoxStyle.OkOnly, Pkg.name & " temporary files")
            End If
        End If
    End Sub

    Private Sub Ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ok.Click
        ' The form stays open until Browse, or earlier code, has stored a non-empty location.
        If AltTempDir.location.Length > 0 Then
            DialogResult = DialogResult.OK
        Else
            MsgBox("Temporary directory not selected.", MsgBoxStyle.Critical, Pkg.name & " temporary files")
        End If
    End Sub

    Private Function IsWritableDirectory(ByVal path As String) As Boolean
        Dim dirInfo As New System.IO.DirectoryInfo(path)
        Const ReadOnlyAttribute As System.IO.FileAttributes = System.IO.FileAttributes.ReadOnly

        ' The ReadOnly attribute is tested, then a file is written and removed to confirm access.
        IsWritableDirectory = Not ((dirInfo.Attributes And ReadOnlyAttribute) = ReadOnlyAttribute)
        ' A missing ReadOnly flag does not prove write access, so a randomly named probe file is
        ' created and deleted, and any exception from that counts as not writable.
        If IsWritableDirectory Then
            Try
                Dim probe As String = System.IO.Path.Combine(path, System.IO.Path.GetRandomFileName())
                System.IO.File.Create(probe).Close()
                System.IO.File.Delete(probe)
            Catch ex As Exception
                IsWritableDirectory = False
            End Try
        End If
    End Function

End Class
