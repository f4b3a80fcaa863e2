' Chooses the compressor chain for a folder target from its format code and returns it as a list
' of class types with constructor arguments. Code 30 yields a single tar, codes 0–13 a zip and
' codes 130–138 a cabinet, each written straight to CreateFolder. Stream-only codes yield two
' entries: a tar written to a random temporary path, then a compressor that reads that tar as its
' intermediate file and writes the final name. IsSupportPassword maps the same codes to a
' compressor class and reads its IS_SUPPORT_PASSWORD constant.
Imports System.IO
Imports RalroRixUtil.Model.Compress
Imports RalroRixUtil.Model.Compress.ItemModel
Imports RalroRixUtil.Util
Imports RalroRixUtil.Model.ExceptionModel

Namespace Archiver.Compress
    Public Class CompressModelFactory

        ''' <summary> 圧縮対象キー情報から生成処理を定義するクラス情報を生成します。 </summary>
        ''' <param name="model">カレント情報を表す格納対象を表すモデル</param>
        ''' <param name="helper">複数圧縮手法間で共通の操作を提供するヘルパー</param>
        Public Shared Function Create(ByVal model As CompressItemFolderModel, ByVal helper As ICompressorHelper) As List(Of CompressCallClassModel)
            Dim resultList As New List(Of CompressCallClassModel)

            Dim convertModel As FolderInfoModel = DirectCast(model.Row, FolderInfoModel)

            Dim format = convertModel.Format()
            If format = 30 Then
                Dim aarchiveFileNameWithoutExtention As String = convertModel.ArchiveFileNameWithoutExtention() & ".tar"
                ' Example: ArchiveFileNameWithoutExtention "backup" and CreateFolder "D:\out" give
                ' "D:\out\backup.tar".
                Dim tarArchivePath As String = IO.Path.Combine(convertModel.CreateFolder, aarchiveFileNameWithoutExtention)

                resultList.Add(New CompressCallClassModel())
                With resultList(0)
                    .CompressClass = GetType(TarCompressor)
                    .ClassConstractors = New Object() {model, tarArchivePath, Nothing, helper}
                    .TargetModel = model
                End With
            ElseIf format = 42 OrElse
                    format = 43 OrElse
                    format = 44 OrElse
                    format = 41 OrElse
                    format = 47 OrElse
                    format = 40 OrElse
                    format = 46 OrElse
                    format = 45 OrElse
                    format = 60 OrElse
                    format = 61 OrElse
                    format = 62 OrElse
                    format = 63 OrElse
                    format = 64 OrElse
                    format = 65 OrElse
                   (format >= 80 AndAlso format <= 91) OrElse
                   (format >= 100 AndAlso format <= 122) Then

                ' The tar for a two-step chain goes to the system temp folder under a random name,
                ' apart from the final output. The second compressor's Dispose deletes it.
                Dim tarArchivePath As String = IO.Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

                ' The list order carries the dependency: entry 1 reads the tar that entry 0
                ' writes, so it can only run after entry 0 has finished.
                resultList.Add(New CompressCallClassModel())
                With resultList(0)
                    .CompressClass = GetType(TarCompressor)
                    .ClassConstractors = New Object() {model, tarArchivePath, Nothing, helper}
                    .TargetModel = model
                End With

                Dim aarchiveFileNameWithoutExtention As String = Nothing '.tar(.*)
                Dim classType As Type = Nothing

                ' Every code admitted by the ElseIf above has a case here, so classType and the
                ' suffix are always set. Several codes share one compressor and differ only in
                ' suffix; for example, 46, 62, 63 and 64 all use Bzip2Compressor, with ".tar.bz2",
                ' ".tar.bz2.cbz", ".tar.bz2.tbz" and ".tar.bz2.tbz2".
                Select Case convertModel.Format()
                    Case 42
                        classType = GetType(SnappyCompressor)
                        aarchiveFileNameWithoutExtention = ".tar.snappy"
                    Case 43
                        classType = GetType(LzhamCompressor)
                        aarchiveFileNameWithoutExtention = ".tar.lzham"
                    Case 44
                        classType = GetType(XzCompressor)
                        aarchiveFileNameWithoutExtention = ".tar.xz"
                    Case 41
                        classType = GetType(Lz4Compressor)
                        aarchiveFileNameWithoutExtention = ".tar.lz4"
                    Case 47
                        classType = GetType(LzCompressor)
                        aarchiveFileNameWithoutExtention = ".tar.lz"
                    Case 40
                        classType = GetType(GzipCompressor)
                        aarchiveFileNameWithoutExtention = ".tar.gz"
                    Case 45
                        classType = GetType(LzmaCompressor)
                        aarchiveFileNameWithoutExtention = ".tar.lzma"
                    Case 46
                        classType = GetType(Bzip2Compressor)
                        aarchiveFileNameWithoutExtention = ".tar.bz2"
                    Case 60
                        classType = GetType(GzipCompressor)
                        aarchiveFileNameWithoutExtention = ".tar.gz.cgz"
                    Case 61
                        classType = GetType(XzCompressor)
                        aarchiveFileNameWithoutExtention = ".tar.xz.cxz"
                    Case 62
                        classType = GetType(Bzip2Compressor)
                        aarchiveFileNameWithoutExtention = ".tar.bz2.cbz"
                    Case 63
                        classType = GetType(Bzip2Compressor)
                        aarchiveFileNameWithoutExtention = ".tar.bz2.tbz"
                    Case 64
                        classType = GetType(Bzip2Compressor)
                        aarchiveFileNameWithoutExtention = ".tar.bz2.tbz2"
                    Case 65
                        classType = GetType(LzmaCompressor)
                        aarchiveFileNameWithoutExtention = ".tar.lzma.clz"
                    Case 80 To 91
                        classType = GetType(BrotliCompressor)
                        aarchiveFileNameWithoutExtention = ".tar.br"
                    Case 100 To 122
                        classType = GetType(ZstdCompressor)
                        aarchiveFileNameWithoutExtention = ".tar.zstd"
                End Select

                ' Example: code 62 with the name "backup" gives "backup.tar.bz2.cbz" in
                ' CreateFolder.
                Dim archiveFileName As String = convertModel.ArchiveFileNameWithoutExtention() & aarchiveFileNameWithoutExtention

                resultList.Add(New CompressCallClassModel)
                With resultList(1)
                    .CompressClass = classType
                    ' The tar path is passed as the third argument, the intermediate path. This
                    ' makes the compressor add just that file in one step and delete it when
                    ' disposed.
                    .ClassConstractors = New Object() {model, IO.Path.Combine(convertModel.CreateFolder, archiveFileName), tarArchivePath, helper}
                    .TargetModel = model
                End With
            ElseIf (format <= 9 AndAlso format >= 0) OrElse format = 10 OrElse format = 12 OrElse format = 13 OrElse format = 11 Then

                ' Codes 0–13 all go to ZipCompressor; the specific code stays available to the
                ' compressor through the model's Row.
                Dim aarchiveFileNameWithoutExtention As String = convertModel.ArchiveFileNameWithoutExtention() & ".zip"
                Dim zipArchivePath As String = IO.Path.Combine(convertModel.CreateFolder, aarchiveFileNameWithoutExtention)

                resultList.Add(New CompressCallClassModel())
                With resultList(0)
                    .CompressClass = GetType(ZipCompressor)
                    .ClassConstractors = New Object() {model, zipArchivePath, Nothing, helper}
                    .TargetModel = model
                End With
            ElseIf format >= 130 AndAlso format <= 138 Then
                ' Codes 130–138 all produce one .cab file; CabCompressor reads the code again to
                ' pick the compression type.
                Dim aarchiveFileNameWithoutExtention As String = convertModel.ArchiveFileNameWithoutExtention() & ".cab"
                Dim zipArchivePath As String = IO.Path.Combine(convertModel.CreateFolder, aarchiveFileNameWithoutExtention)

                resultList.Add(New CompressCallClassModel())
                With resultList(0)
                    .CompressClass = GetType(CabCompressor)
                    .ClassConstractors = New Object() {model, zipArchivePath, Nothing, helper}
                    .TargetModel = model
                End With
            Else
                ' Any code outside these groups ends here, including the 10000-range file codes.
                Throw New GenericFatalException(XmlMessageUtil.GetMessageAsAid("E_RUNTIME_FMT_INV"))
            End If

            Return resultList
        End Function

        ''' <summary>
        ''' Covers the same folder codes as Create, so file codes such as 10080 fall to Case Else
        ''' and throw. The answer is read by reflection from the chosen class's IS_SUPPORT_PASSWORD
        ''' constant. For two-step codes such as 62 it is therefore the outer compressor's answer,
        ''' not the tar's.
        ''' </summary>
        Public Shared Function IsSupportPassword(ByVal format As Integer) As Boolean
            Dim classFullName As Type = Nothing

            Select Case format
                Case 30
                    classFullName = GetType(TarCompressor)
                Case 40, 60
                    classFullName = GetType(GzipCompressor)
                Case 41
                    classFullName = GetType(Lz4Compressor)
                Case 47
                    classFullName = GetType(LzCompressor)
                Case 43
                    classFullName = GetType(LzhamCompressor)
                Case 42
                    classFullName = GetType(SnappyCompressor)
                Case 80 To 91
                    classFullName = GetType(BrotliCompressor)
                Case 100 To 122
                    classFullName = GetType(ZstdCompressor)
                Case 44, 61
                    classFullName = GetType(XzCompressor)
                Case 46, 62, 63, 64
                    classFullName = GetType(Bzip2Compressor)
                Case 45, 65
                    classFullName = GetType(LzmaCompressor)
                Case 0 To 9, 10, 12, 13, 11
                    classFullName = GetType(ZipCompressor)
                Case 130 To 138
                    classFullName = GetType(CabCompressor)
                Case Else
                    Throw New GenericFatalException(XmlMessageUtil.GetMessageAsAid("E_RUNTIME_FMT_INV"))
            End Select

            Return ReflectionUtil.GetStaticField(Of Boolean)(classFullName, "IS_SUPPORT_PASSWORD")
        End Function
    End Class
End Namespace
