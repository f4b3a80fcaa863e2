' Wraps one compression target described by an info model. When locking is requested, it keeps a
' Win32 handle open on the target from construction until Dispose. The handle is opened with share
' mode Read, so while it is held other processes may open the target only for reading. Subclasses
' supply the file list and total size, and only Dispose releases the handle.
Imports System.Runtime.ConstrainedExecution
Imports System.Runtime.InteropServices
Imports System.Security.Permissions
Imports Microsoft.Win32.SafeHandles
Imports System.ComponentModel
Imports System.IO
Imports RalroRixUtil.Util
Imports RalroRixUtil.Model.LogModel

Namespace Model.Compress.ItemModel
Public MustInherit Class AbstractCompressItemModel
    Implements IDisposable

    ''' <summary>
    ''' Takes .NET enums in place of raw flags so the constructor can pass FileShare and FileMode
    ''' directly; a failed open returns a handle whose IsInvalid is True.
    ''' </summary>
    <DllImport("kernel32.dll", CharSet:=CharSet.Auto, SetLastError:=True)>
    Private Shared Function CreateFile(
     lpFileName As String,
     dwDesiredAccess As FileAccess,
     dwShareMode As FileShare,
     lpSecurityAttributes As IntPtr,
     dwCreationDisposition As FileMode,
     dwFlagsAndAttributes As FileAttributes,
     hTemplateFile As IntPtr) As SafeFileHandle
    End Function


    ''' <summary>
    ''' ローカル環境では他プロセスのファイルアクセスを禁止する設定でファイルを開くことができないが
    ''' モデルを作成する時にこれによるファイルハンドルを取得しておく場合に
    ''' 使うメンバ変数
    ''' </summary>
    ''' <remarks></remarks>
    Private handle As SafeFileHandle
    Private _row As AbstractCompressInfoModel
    ''' <summary>
    ''' Records whether a handle was requested; when False the handle stays Nothing, and Dispose
    ''' depends on this flag.
    ''' </summary>
    Private isLock As Boolean
    Private disposed As Boolean

    ''' <summary>
    ''' 圧縮対象の情報モデルを返します
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Row() As AbstractCompressInfoModel
        Get
            Return Me._row
        End Get
    End Property

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="row"></param>
    ''' <param name="isLock"></param>
    ''' <remarks></remarks>
    Sub New(row As AbstractCompressInfoModel, isLock As Boolean)
        Me._row = row
        Me.isLock = isLock
        If isLock Then
            Me.handle = CreateFile(row.TargetPath, CType(-2147483648, FileAccess), FileShare.Read, IntPtr.Zero, FileMode.Open, CType(33554432, FileAttributes), IntPtr.Zero)
            ' A failed open splits two ways. If the path exists as a file, the target is logged as
            ' busy and the object is still built, holding the invalid handle. Otherwise it is
            ' logged as not found and construction throws CanNotLockTargetException; a folder
            ' target also lands here because File.Exists is False for directories.
            If Me.handle.IsInvalid Then
                If IO.File.Exists(row.TargetPath) Then
                    LogUtil.AddLog(New LogEntryModel(LogEntryModel.LogId.FileBusy, {row.TargetPath}, True))
                Else
                    LogUtil.AddLog(New LogEntryModel(LogEntryModel.LogId.FileNotFound, {row.TargetPath}, True))
                    Throw New Model.ExceptionModel.CanNotLockTargetException(row.TargetPath)
                End If
            End If
        End If
    End Sub

    Public MustOverride Function GetFileNames() As List(Of String)
    Public MustOverride Function GetFileInfos() As List(Of IO.FileInfo)
    Public MustOverride Function GetFileSize() As Long

    Private Structure SECURITY_ATTRIBUTES
        Friend nLength As Integer
        Friend lpSecurityDescriptor As Integer
        Friend bInheritHandle As Integer
    End Structure

    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposed Then
            ' The isLock test comes first so an unlocked instance never dereferences its Nothing
            ' handle; the disposed flag makes repeat calls do nothing.
            If Me.isLock AndAlso Not Me.handle.IsInvalid Then
                Me.handle.Close()
            End If
        End If
        Me.disposed = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' このコードを変更しないでください。クリーンアップコードを上の Dispose(ByVal disposing As Boolean) に記述します。
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

End Class
End Namespace
