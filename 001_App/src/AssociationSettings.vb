Imports Microsoft.Win32
Imports RalroRixUtil.Model.Setting

''' <summary>
''' ファイルの関連付け(ユーザーごと: HKEY_CURRENT_USER\Software\Classes)。キーは拡張子(例 ".zip")。
''' 有効にした拡張子は本プログラムのProgIDを指し、ProgIDは本プログラムで開く。変更はSaveで書き込む。
''' </summary>
Public NotInheritable Class AssociationSettings
    ''' <summary>
    ''' All keys live under this per-user root: each extension key, the ProgID key, and the ProgID's
    ''' shell\open\command subkey.
    ''' </summary>
    Private Const CLASSES As String = "Software\Classes\"
    Private Const PROG_ID As String = "RalroRix.Archive"

    ''' <summary>Saveで書き込む変更(拡張子 → 有効か)</summary>
    Private Shared ReadOnly _pending As New Dictionary(Of String, Boolean)(StringComparer.OrdinalIgnoreCase)
    ''' <summary>
    ''' Set by SetAssociationManagementDisabled and cleared by enabling any extension or by Save.
    ''' While it is set, DoesAssociationManagementEnabled reports False and Save deletes the ProgID
    ''' key tree.
    ''' </summary>
    Private Shared _managementDisabled As Boolean

    Public Shared Function DoesAssociationEnabled(key As String) As Boolean
        Dim enabled As Boolean
        ' Pending choices take priority over the registry, so the page shows changes that are not
        ' yet saved. Keys compare case-insensitively, so ".ZIP" and ".zip" are one entry.
        If _pending.TryGetValue(key, enabled) Then
            Return enabled
        End If
        Using ext = Registry.CurrentUser.OpenSubKey(CLASSES & key)
            ' True only when the extension key exists and its default value is exactly this
            ' ProgID. A missing key or another program's ProgID gives False.
            Return ext IsNot Nothing AndAlso PROG_ID.Equals(ext.GetValue(String.Empty))
        End Using
    End Function

    Public Shared Sub SetAssociationEnabled(key As String)
        _pending(key) = True
        ' Enabling any extension cancels an earlier request to disable management.
        _managementDisabled = False
    End Sub

    Public Shared Sub SetAssociationDisabled(key As String)
        _pending(key) = False
    End Sub

    ''' <summary>本プログラムのProgIDが登録されているか</summary>
    Public Shared Function DoesAssociationManagementEnabled() As Boolean
        If _managementDisabled Then
            Return False
        End If
        Using progId = Registry.CurrentUser.OpenSubKey(CLASSES & PROG_ID)
            ' Management counts as enabled if the ProgID key exists or at least one extension is
            ' pending enable, even before Save has written anything.
            Return progId IsNot Nothing OrElse _pending.ContainsValue(True)
        End Using
    End Function

    Public Shared Sub SetAssociationManagementDisabled()
        _managementDisabled = True
    End Sub

    Public Shared Sub Save()
        ' The open command is written only when some extension is pending enable. The path and %1
        ' are each quoted so paths with spaces stay whole, e.g. C:\My Apps\r.exe becomes "C:\My
        ' Apps\r.exe" "%1".
        If _pending.ContainsValue(True) Then
            Using command = Registry.CurrentUser.CreateSubKey(CLASSES & PROG_ID & "\shell\open\command")
                command.SetValue(String.Empty, """" & Process.GetCurrentProcess().MainModule.FileName & """ ""%1""")
            End Using
        End If
        For Each pair In _pending
            ' CreateSubKey opens or creates the extension key even for a disable. The default
            ' value is removed only while it still names this ProgID, so another program's
            ' association is left as it is.
            Using ext = Registry.CurrentUser.CreateSubKey(CLASSES & pair.Key)
                If pair.Value Then
                    ext.SetValue(String.Empty, PROG_ID)
                ElseIf PROG_ID.Equals(ext.GetValue(String.Empty)) Then
                    ext.DeleteValue(String.Empty)
                End If
            End Using
        Next
        If _managementDisabled Then
            ' Runs after the extension loop. The False argument means a ProgID key that is already
            ' missing does not throw.
            Registry.CurrentUser.DeleteSubKeyTree(CLASSES & PROG_ID, False)
        End If
        _pending.Clear()
        _managementDisabled = False
        ' Clears the pending state and flag once everything is written, then tells the shell that
        ' file associations changed so it refreshes them.
        SHChangeNotify(SHCNE_ASSOCCHANGED, 0, IntPtr.Zero, IntPtr.Zero)
    End Sub

    Private Const SHCNE_ASSOCCHANGED As Integer = &H8000000
    Private Declare Sub SHChangeNotify Lib "shell32.dll" (eventId As Integer, flags As Integer, item1 As IntPtr, item2 As IntPtr)
End Class

''' <summary>
''' 関連付けの画面を使えるか: ストア版はパッケージで関連付けを宣言するため、ここでは変更しない。
''' </summary>
Public NotInheritable Class AssociationGate
    Public Shared Function DoesOpen() As Boolean
        Return Not ExecuteFileConfig.GetInstance().IsStoreApp
    End Function
End Class
