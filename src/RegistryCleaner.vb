' Looks for two policy key paths, first under the current-user hive and then under the
' local-machine hive. For each path that exists, it asks the user whether to delete it. On Yes,
' the whole key tree is removed through DeleteSubKeyRecursively and success is reported; on No, a
' notice is shown. An exception for one path is shown as an error, and the loop continues with the
' next path.
Imports Microsoft.Win32

Public Class RegistryCleaner
  Public Shared Sub RemoveGoogleChromePolicies()
    Dim policyKeys = New String() {
      "SOFTWARE\Policies\Google",
     "SOFTWARE\Policies\Chrome"}
    For Each subKeyName In policyKeys
      Try
        ' The key is opened read-only only to test that it exists, and it is closed before the
        ' prompt.
        Dim subkey As RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(subKeyName, False)
        If Not subkey Is Nothing Then
          subkey.Close()
          Dim dr As DialogResult = MessageBox.Show(lang.c001 & vbNewLine & vbNewLine & lang.c002, lang.c003, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
          If dr = Windows.Forms.DialogResult.Yes Then
            DeleteSubKeyRecursively(Microsoft.Win32.Registry.CurrentUser, subKeyName)
            MessageBox.Show(lang.c004, lang.msgsucces, MessageBoxButtons.OK, MessageBoxIcon.Information)
          Else
            MessageBox.Show(lang.c005, lang.c006, MessageBoxButtons.OK, MessageBoxIcon.Information)
          End If
        End If
      Catch ex As Exception
        MessageBox.Show(lang.c007 & ex.Message, lang.msgerror, MessageBoxButtons.OK, MessageBoxIcon.Error)
      End Try
    Next
    ' This pass repeats the same check against LocalMachine, where deleting may fail without
    ' administrator rights; any such failure surfaces through the Catch.
    For Each subKeyName In policyKeys
      Try
        Dim subkey As RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(subKeyName, False)
        If Not subkey Is Nothing Then
          subkey.Close()
          Dim dr As DialogResult = MessageBox.Show(lang.c001 & vbNewLine & vbNewLine & lang.c002, lang.c003, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
          If dr = Windows.Forms.DialogResult.Yes Then
            DeleteSubKeyRecursively(Microsoft.Win32.Registry.LocalMachine, subKeyName)
            MessageBox.Show(lang.c004, lang.msgsucces, MessageBoxButtons.OK, MessageBoxIcon.Information)
          Else
            MessageBox.Show(lang.c005, lang.c006, MessageBoxButtons.OK, MessageBoxIcon.Information)
          End If
        End If
      Catch ex As Exception
        MessageBox.Show(lang.c007 & ex.Message, lang.msgerror, MessageBoxButtons.OK, MessageBoxIcon.Error)
      End Try
    Next
  End Sub
  Private Shared Sub DeleteSubKeyRecursively(ByVal parentKey As RegistryKey, ByVal subKeyName As String)
    Using subKey As RegistryKey = parentKey.OpenSubKey(subKeyName, True)
      If Not subKey Is Nothing Then
        ' Each child recurses and deletes its own tree, so the children go before their parent.
        For Each entry In subKey.GetSubKeyNames()
          DeleteSubKeyRecursively(subKey, entry)
        Next
        subKey.Close()
      End If
    End Using
    ' If the key is missing, DeleteSubKeyTree throws, and the caller's Catch reports it.
    parentKey.DeleteSubKeyTree(subKeyName)
  End Sub
End Class
