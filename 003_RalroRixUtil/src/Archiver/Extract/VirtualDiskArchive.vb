' Exposes the files inside virtual disk images with the listed extensions through DiscUtils, as
' VirtualDiskEntry objects. Both the constructor and IsArchive register DiscUtils transports,
' containers and file systems once per process, under a shared lock. A disk with a partition table
' is searched partition by partition; otherwise its whole content is treated as one volume. In
' each place, file systems are detected, an opener is read out by reflection, and each logical
' volume is opened and walked recursively. IsArchive stops at the first file system it can walk,
' while GetEntries collects files from all of them.
Imports System.Collections.Generic
Imports System.IO
Imports RalroRixUtil.Archiver.ExceptionModel
Imports RalroRixUtil.Archiver.Extract.Entries
Imports RalroRixUtil.Model.Extract.ItemModel
Imports RalroRixUtil.Util
Imports DiscUtils
Imports DiscUtils.Partitions

Namespace Archiver.Extract
    Public Class VirtualDiskArchive
        Inherits AbstractArchiveModel

        ''' <summary>
        ''' Opened read-only from the path in the constructor, read by GetEntries and disposed in
        ''' InstanceDispose; IsArchive opens its own copy.
        ''' </summary>
        Private _disk As VirtualDisk
        ''' <summary>
        ''' Lock object shared by all instances, so the DiscUtils setup runs once even when
        ''' instances are built concurrently.
        ''' </summary>
        Private Shared _setupObject As New Object

        ''' <summary>
        ''' Handed to every VirtualDiskEntry this archiver creates, so all of them share one object.
        ''' </summary>
        Private _userCanceled As New Object

        ''' <summary>
        ''' Set once setup has run, and read and written only while _setupObject is held.
        ''' </summary>
        Private Shared _setupFlag As Boolean

        ''' <inheritdoc />
        Public Shared ReadOnly SupportExtentions As String() = {".vhd", ".vhdx", ".vdi", ".vmdk", ".vtdk"}

        Private _entries As List(Of AbstractEntry)

        ''' <inheritdoc />
        Public Sub New(FilePath As String, currentPath As String, password As String, dataRow As ArchiveInfoModel,
                       execTest As Boolean, Optional useMemStm As Boolean = False)
            ' ReSharper disable once VirtualMemberCallInConstructor
            MyBase.New(FilePath, currentPath, dataRow, execTest, useMemStm)
            ' The guarded setup comes before OpenDisk, so the registered DiscUtils types are in
            ' place when the image is opened.
            SyncLock _setupObject
                If Not _setupFlag Then
                    DiscUtils.Transports.SetupHelper.SetupTransports()
                    DiscUtils.Containers.SetupHelper.SetupContainers()
                    DiscUtils.FileSystems.SetupHelper.SetupFileSystems()
                    _setupFlag = True
                End If
            End SyncLock

            _disk = VirtualDisk.OpenDisk(FilePath, FileAccess.Read)
        End Sub

        ''' <inheritdoc />
        Public Overrides ReadOnly Property ArchiveFormat As Integer
            Get
                Return 0
            End Get
        End Property

        ''' <inheritdoc />
        Public Overrides ReadOnly Property IsEnabled As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <inheritdoc />
        Public Overrides ReadOnly Property IsSupportArchiveViewer As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <inheritdoc />
        Public Overrides ReadOnly Property NeedDoubleExtract As Boolean
            Get
                Return False
            End Get
        End Property

        ''' <inheritdoc />
        Public Overrides Sub SetPassword(password As String)
        End Sub

        ''' <inheritdoc />
        Protected Overrides Sub InstanceDispose()
            _disk.Dispose()
        End Sub

        ''' <inheritdoc />
        Protected Overrides Sub IsArchive(filePath As String)
            ' Repeats the guarded setup, so registration has happened whichever of IsArchive and
            ' the constructor body runs first.
            SyncLock _setupObject
                If Not _setupFlag Then
                    DiscUtils.Transports.SetupHelper.SetupTransports()
                    DiscUtils.Containers.SetupHelper.SetupContainers()
                    DiscUtils.FileSystems.SetupHelper.SetupFileSystems()
                    _setupFlag = True
                End If
            End SyncLock

            Try
                Dim _flag As Boolean = False
                ' Opens a separate copy of the disk, so the check does not depend on _disk and is
                ' disposed when it ends.
                Using disk = VirtualDisk.OpenDisk(filePath, FileAccess.Read)
                    If disk.Partitions IsNot Nothing Then

                        ' Each partition's stream is probed for file systems in turn.
                        For Each volume In disk.Partitions.Partitions
                            Dim fileSystemOpener =
                                    FileSystemManager.DetectFileSystems(volume.Open())


                            For Each fsInfo In fileSystemOpener
                                ' The opener is read by reflection from a field named "_openDelegate", so
                                ' this depends on DiscUtils keeping that field name and type.
                                Dim opener = _
                                    ReflectionUtil.GetField(Of DiscUtils.Vfs.VfsFileSystemOpener)(fsInfo, "_openDelegate")
                                Dim vm = New VolumeManager(volume.Open())
                                For Each volInfo In vm.GetLogicalVolumes()
                                    Dim fs = opener(volume.Open(), volInfo, Nothing)
                                    Dim root As DiscDirectoryInfo = fs.Root
                                    ' Walking the whole tree is the actual test: a file system
                                    ' that fails while listing throws here and ends as
                                    ' ArchiveDataErrorException; the returned entries are
                                    ' discarded.
                                    GetDirectoryEntries(root)
                                    _flag = True
                                    ' One readable volume is enough, so this exit and the two flag
                                    ' checks below leave every loop at once.
                                    Exit For

                                Next
                                If _flag Then
                                    Exit For
                                End If
                            Next
                            If _flag Then
                                Exit For
                            End If
                        Next

                    Else


                        ' Without a partition table, the disk content as a whole is probed like a
                        ' single partition.
                        Dim fileSystemOpener =
                                FileSystemManager.DetectFileSystems(disk.Content)

                        For Each fsInfo In fileSystemOpener
                            Dim opener = _
                                ReflectionUtil.GetField(Of DiscUtils.Vfs.VfsFileSystemOpener)(fsInfo, "_openDelegate")
                            Dim vm = New VolumeManager(disk.Content)
                            For Each volInfo In vm.GetLogicalVolumes()
                                Dim fs = opener(disk.Content, volInfo, Nothing)
                                Dim root As DiscDirectoryInfo = fs.Root
                                GetDirectoryEntries(root)
                                _flag = True
                                Exit For

                            Next
                            If _flag Then
                                Exit For
                            End If
                        Next
                    End If
                End Using
                ' Reached when no file system or no logical volume was found, for example on an
                ' unformatted image.
                If Not _flag Then
                    Throw New UnRecognizableFileException(filePath)
                End If
            Catch ex As UnRecognizableFileException
                Throw
            Catch ex As Exception
                ' Unlike the plain rethrow above, this wrapping keeps the original exception as
                ' the inner exception.
                Throw New ArchiveDataErrorException(filePath, ex)
            End Try
        End Sub

        ''' <inheritdoc />
        Public Overrides Function Clone() As Object
            Throw New NotImplementedException()
        End Function

        ''' <inheritdoc />
        Public Overrides Function GetEntries(codePage As Integer) As List(Of AbstractEntry)
            ' Rebuilds when the cached list is Nothing or empty; codePage is not used, and the
            ' list keeps walk order without sorting.
            If _entries Is Nothing OrElse (_entries IsNot Nothing AndAlso _entries.Count = 0) Then
                _entries = New List(Of AbstractEntry)
                If _disk.Partitions IsNot Nothing Then
                    For Each volume In _disk.Partitions.Partitions
                        Dim fileSystemOpener =
                                FileSystemManager.DetectFileSystems(volume.Open())

                        For Each fsInfo In fileSystemOpener
                            Dim opener = _
                                ReflectionUtil.GetField(Of DiscUtils.Vfs.VfsFileSystemOpener)(fsInfo, "_openDelegate")
                            Dim vm = New VolumeManager(volume.Open())
                            ' There is no early exit here: every logical volume of every detected
                            ' file system on every partition adds its files.
                            For Each volInfo In vm.GetLogicalVolumes()
                                Dim fs = opener(volume.Open(), volInfo, Nothing)
                                Dim root As DiscDirectoryInfo = fs.Root
                                _entries.AddRange(GetDirectoryEntries(root))
                            Next
                        Next
                    Next
                Else
                    Dim fileSystemOpener =
                            FileSystemManager.DetectFileSystems(_disk.Content)

                    For Each fsInfo In fileSystemOpener
                        Dim opener = _
                            ReflectionUtil.GetField(Of DiscUtils.Vfs.VfsFileSystemOpener)(fsInfo, "_openDelegate")
                        Dim vm = New VolumeManager(_disk.Content)
                        For Each volInfo In vm.GetLogicalVolumes()
                            Dim fs = opener(_disk.Content, volInfo, Nothing)
                            Dim root As DiscDirectoryInfo = fs.Root
                            _entries.AddRange(GetDirectoryEntries(root))
                        Next
                    Next
                End If
            End If
            Return _entries
        End Function

        Private Function GetDirectoryEntries(dir As DiscDirectoryInfo) As List(Of AbstractEntry)
            ' This local list shadows the field, so a walk never touches the cached list.
            Dim _entries As New List(Of AbstractEntry)
            ' Subdirectories are walked before the directory's own files. Example: a root holding
            ' file a and folder s with file b yields [b, a].
            For Each subdir In dir.GetDirectories("*", SearchOption.TopDirectoryOnly)
                _entries.AddRange(GetDirectoryEntries(subdir))
            Next

            For Each discFile In dir.GetFiles()
                ' Only files become entries; directories are walked but get no entry of their own.
                Dim item = New VirtualDiskEntry(Me, discFile, _userCanceled)
                _entries.Add(item)
            Next
            Return _entries
        End Function
    End Class
End Namespace
