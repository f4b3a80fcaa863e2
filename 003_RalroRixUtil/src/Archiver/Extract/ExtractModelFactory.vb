' Chooses which archive model class opens a file, keyed by its lower-cased extension. The map is
' built once, lazily, by reflecting over AbstractArchiveModel subclasses and reading the static
' extension array named by SupportExtentionFiledName. Create then builds the mapped class through
' its six-argument constructor, and any unmapped extension becomes a NonArchiver.
Imports System.IO
Imports RalroRixUtil.Model.Extract.ItemModel
Imports RalroRixUtil.Util

Namespace Archiver.Extract
    Public Class ExtractModelFactory
        Private Shared TypeFactory As Dictionary(Of String, Type)

        Public Shared Function Create(archiver As ArchiveInfoModel, execTest As Boolean, useMemStm As Boolean) As AbstractFileModel
            ' The archive's own password and containing folder are used, e.g. C:\in\a.zip gives
            ' the current path C:\in.
            Return Create(archiver.FullPath, Path.GetDirectoryName(archiver.FullPath), archiver, archiver.Password, execTest, useMemStm)
        End Function

        Public Shared Function Create(archiverPath As String, currentPath As String, datarow As ArchiveInfoModel, execTest As Boolean, useMemStm As Boolean) As AbstractFileModel
            Return Create(archiverPath, currentPath, datarow, Nothing, execTest, useMemStm)
        End Function

        Public Shared Function Create(archiverPath As String, currentPath As String, datarow As ArchiveInfoModel, password As String, execTest As Boolean, useMemStm As Boolean) As AbstractFileModel
            If TypeFactory Is Nothing Then
                TypeFactory = GetDic()
            End If

            ' Map keys and the lookup are both lower-cased, so Data.TGZ matches the key .tgz.
            Dim extention As String = Path.GetExtension(archiverPath).ToLower()
            If TypeFactory.ContainsKey(extention) Then
                ' Argument order must match the archivers' constructors: path, current path,
                ' password, data row, test flag, memory-stream flag.
                Dim args = New Object() {archiverPath, currentPath, password, datarow, execTest, useMemStm}
                Try
                    Return DirectCast(Activator.CreateInstance(TypeFactory(extention), args), AbstractFileModel)
                Catch ex As System.Reflection.TargetInvocationException
                    ' Reflection wraps constructor exceptions, so the inner one is rethrown and
                    ' callers can catch, for example, UnRecognizableFileException directly.
                    If ex.InnerException IsNot Nothing Then
                        Throw ex.InnerException
                    Else
                        Throw
                    End If
                End Try
            Else
                Return New NonArchiver(archiverPath, currentPath, datarow, False, False)
            End If
        End Function

        Private Shared Function GetDic() As Dictionary(Of String, Type)
            Dim results As New Dictionary(Of String, Type)

            For Each claz In ReflectionUtil.GetClasses(Of AbstractArchiveModel)
                Dim items As String() = ReflectionUtil.GetStaticField(Of String())(claz, SupportExtentionFiledName)
                For i = 0 To items.Length - 1
                    Dim item = items(i)
                    ' When two classes claim the same extension, the first one returned by
                    ' GetClasses keeps it.
                    If Not results.ContainsKey(item.ToLower) Then
                        results.Add(item.ToLower(), claz)
                    End If
                Next
            Next
            Return results
        End Function

        Public Shared Function GetSupportExtentions() As List(Of String)
            If TypeFactory Is Nothing Then
                TypeFactory = GetDic()
            End If
            Return New List(Of String)(TypeFactory.Keys)
        End Function

    End Class
End Namespace
