' Lets the user pick a base folder, which starts at the desktop, and on Next writes an embedded
' resource out as an exe in that folder's Mojisheet subfolder. It then puts a shortcut to that exe
' on the desktop. The shortcut is made through a late-bound COM shell object, which is created and
' released inside one helper call. Success or failure is reported in a message box, and the form
' closes and disposes itself either way.
Imports System.IO
Imports System.Environment
Public Class Form2
    Private Sub Form2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        インストールパス.Text = GetFolderPath(SpecialFolder.DesktopDirectory)
    End Sub

    Private Sub 参照ボタン_Click(sender As Object, e As EventArgs) Handles 参照ボタン.Click
        'FolderBrowserDialogクラスのインスタンスを作成
        Dim fbd As New FolderBrowserDialog

        'ダイアログボックスに表示するテキスト(説明文字列)を指定する
        '※Descriptionプロパティの既定値は""
        fbd.Description = "フォルダを指定してください。"

        'デフォルト（初期選択）フォルダを指定する
        '※この値が既定値。
        fbd.RootFolder = Environment.SpecialFolder.Desktop

        'デフォルト（初期選択）フォルダを指定する
        '※既定値は""
        fbd.SelectedPath = インストールパス.Text

        'ユーザーが新しいフォルダを作成できるようにする
        fbd.ShowNewFolderButton = True

        'ダイアログを表示する
        If fbd.ShowDialog(Me) = DialogResult.OK Then
            'テキストボックスに選択されたフォルダを表示する
            インストールパス.Text = fbd.SelectedPath
        End If
        ' The dialog holds unmanaged resources, so it is disposed once the chosen path has been
        ' copied out.
        fbd.Dispose()

    End Sub

    Private Sub キャンセルボタン_Click(sender As Object, e As EventArgs) Handles キャンセルボタン.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub 戻るボタン_Click(sender As Object, e As EventArgs) Handles 戻るボタン.Click
        Form1.Show()
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub 次へボタン_Click(sender As Object, e As EventArgs) Handles 次へボタン.Click
        Try
            ' Whatever is typed in the text box is used as is; an empty box gives a path relative
            ' to the current directory.
            Dim installFolder As String = Path.Combine(インストールパス.Text, "Mojisheet\")
            Dim exePath As String = Path.Combine(installFolder, "デジタル文字シート.exe")
            If (IO.Directory.Exists(installFolder)) = True Then
            Else
                ' CreateDirectory also creates any missing parent folders of the chosen path.
                IO.Directory.CreateDirectory(installFolder)
            End If
            Dim binarydata As Byte() = My.Resources.Resources.デジタル文字シート
            If System.IO.File.Exists(exePath) Then
            Else
                ' ファイル作成
                Dim outstream As FileStream = System.IO.File.Create(exePath)
                outstream.Close()
            End If
            ' FileMode.Create truncates an existing exe, so a longer older file leaves no stale
            ' trailing bytes.
            Using binarystream As New FileStream(exePath, FileMode.Create, FileAccess.Write)
                binarystream.Write(binarydata, 0, binarydata.Length)
            End Using

            ' The shortcut always goes to the user's desktop, whatever install folder was chosen.
            Dim myShortCutPath As String = GetFolderPath(SpecialFolder.DesktopDirectory) & "\デジタル文字シート.lnk"   'ショートカットファイルのPath

            'ショートカット作成処理をします
            ショートカット作成(myShortCutPath, exePath)

            MsgBox("デジタル文字シートは正常にインストールされました")

            Me.Close()
            Me.Dispose()
        Catch ex As Exception
            ' Any failure, such as a bad path, a denied write or a COM error, ends up here. A
            ' failure after the write leaves the exe in place.
            MsgBox(ex.Message)
            Me.Close()
            Me.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Members on Object are resolved at run time, so no interop assembly is referenced.
    ''' </summary>
    Private Sub ショートカット作成(ByVal myShortCutPath As String, ByVal myTargetPath As String)
        Dim MyTypeShell As Type               'Type作成
        Dim MyShell As Object            'Object作成
        Dim MyShortcut As Object          'Object作成

        MyTypeShell = Type.GetTypeFromCLSID(New Guid("72C24DD5-D70A-438B-8A42-98424B88AFB8")) '「WSHShell」
        MyShell = System.Activator.CreateInstance(MyTypeShell)

        MyShortcut = MyShell.CreateShortcut(myShortCutPath) 'ショートカットファイルの場所とファイル名を指定
        MyShortcut.TargetPath = myTargetPath                  'リンク元の指定をします
        ' The ",0" suffix takes the first icon embedded in the target exe.
        MyShortcut.IconLocation = myTargetPath & ",0"
        MyShortcut.Save()                                     'ショートカットの作成を行う

        ' The shortcut is released before the shell that created it.
        System.Runtime.InteropServices.Marshal.FinalReleaseComObject(MyShortcut)       'インスタンス参照を解放します
        System.Runtime.InteropServices.Marshal.FinalReleaseComObject(MyShell)   'インスタンス参照を解放します
        MyTypeShell = Nothing

    End Sub

End Class
