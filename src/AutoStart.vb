Option Explicit On
Option Strict On

Imports Microsoft.Win32

Module AutoStart
    ''' <summary>
    ''' Registry value name under the current user's Run key; all three routines read or write this
    ''' one entry.
    ''' </summary>
    Dim appName As String = "DNSwift"

    Sub EnableAutoStart()
        Try
            Using RegKey_Run As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)

                Dim appPath As String = Application.ExecutablePath

                Dim val As Object = RegKey_Run.GetValue(appName)

                ' Writes only when the entry is missing or points elsewhere; paths compare
                ' case-insensitively, so "C:\App\X.exe" matches "c:\app\x.exe" and is not
                ' rewritten.
                If Not (val IsNot Nothing AndAlso (val.ToString().ToLower() = appPath.ToLower())) Then
                    ' 登録する
                    RegKey_Run.SetValue(appName, appPath)

                End If
            End Using

        Catch ex As Exception

        End Try
    End Sub

    Sub DisableAutoStart()
        ' Any failure, such as an unopenable key, is swallowed and leaves the entry unchanged.
        Try
            Using RegKey_Run As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)

                ' 書き込まれた項目が存在するかどうかをチェックする
                If Not RegKey_Run.GetValue(appName) Is Nothing Then
                    ' 登録を解除する（項目を削除する）
                    RegKey_Run.DeleteValue(appName, False)
                End If
            End Using
        Catch ex As Exception

        End Try
    End Sub

    Function IsAutoStartEnabled() As Boolean
        Try

            Using RegKey_Run As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", False)

                Dim val As Object = RegKey_Run.GetValue(appName)

                ' Reports presence only; an entry holding another executable's path still counts
                ' as enabled.
                Return Not val Is Nothing
            End Using
        Catch ex As Exception
            ' Any failure is reported as disabled.
            Return False
        End Try
    End Function
End Module
