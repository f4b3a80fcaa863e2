' Chooses the compressor for a single-file target from the row's file-format code, which lies in
' the 10000 range. The result is a one-entry list naming the class to construct and its
' constructor arguments. Unknown codes raise GenericFatalException with the E_RUNTIME_FMT_INV
' message.
Imports System.IO
Imports RalroRixUtil.Model.Compress
Imports RalroRixUtil.Model.Compress.ItemModel
Imports RalroRixUtil.Util
Imports RalroRixUtil.Model.ExceptionModel

Namespace Archiver.Compress
    Public Class CompressFileModelFactory

        ''' <summary>圧縮対象ファイルから生成処理を定義するクラス情報を生成します。</summary>
        ''' <param name="model">カレント情報を表す格納対象を表すモデル</param>
        ''' <param name="helper">複数圧縮手法間で共通の操作を提供するヘルパー</param>
        ''' <returns>圧縮手法を定義するクラス情報及びコンストラクタに渡すデータの一覧を返します。</returns>
        Public Shared Function Create(ByVal model As CompressItemFileModel, ByVal helper As ICompressorHelper) As List(Of CompressCallClassModel)
            Dim resultList As New List(Of CompressCallClassModel)

            ' Cases are exact codes or inclusive ranges. Gaps such as 10014–10029 or 10031–10039
            ' reach Case Else and throw.
            Select Case DirectCast(model.Row, FileInfoModel).Format()
                Case 10000 To 10013
                    resultList.Add(GetCompressCallClass(Of ZipCompressor)(model, helper))

                Case 10030
                    resultList.Add(GetCompressCallClass(Of TarCompressor)(model, helper))

                Case 10042
                    resultList.Add(GetCompressCallClass(Of SnappyCompressor)(model, helper))

                Case 10043
                    resultList.Add(GetCompressCallClass(Of LzhamCompressor)(model, helper))

                Case 10044
                    resultList.Add(GetCompressCallClass(Of XzCompressor)(model, helper))

                Case 10041
                    resultList.Add(GetCompressCallClass(Of Lz4Compressor)(model, helper))

                Case 10047
                    resultList.Add(GetCompressCallClass(Of LzCompressor)(model, helper))

                Case 10040
                    resultList.Add(GetCompressCallClass(Of GzipCompressor)(model, helper))

                Case 10045
                    resultList.Add(GetCompressCallClass(Of LzmaCompressor)(model, helper))

                Case 10046
                    resultList.Add(GetCompressCallClass(Of Bzip2Compressor)(model, helper))

                Case 10080 To 10091
                    resultList.Add(GetCompressCallClass(Of BrotliCompressor)(model, helper))

                Case 10100 To 10122
                    resultList.Add(GetCompressCallClass(Of ZstdCompressor)(model, helper))

                Case 10130 To 10138
                    resultList.Add(GetCompressCallClass(Of CabCompressor)(model, helper))

                Case Else
                    Throw New GenericFatalException(XmlMessageUtil.GetMessageAsAid("E_RUNTIME_FMT_INV"))
            End Select

            Return resultList
        End Function

        ''' <summary>圧縮対象キー情報から生成処理を定義するクラス情報を生成します。</summary>
        ''' <typeparam name="T">生成対象の圧縮手法クラスを表す型を指定します。</typeparam>
        ''' <param name="model">カレント情報を表す格納対象を表すモデル</param>
        ''' <param name="helper">複数圧縮手法間で共通の操作を提供するヘルパー</param>
        ''' <remarks></remarks>
        Private Shared Function GetCompressCallClass(Of T)(ByVal model As CompressItemFileModel, ByVal helper As ICompressorHelper) As CompressCallClassModel
            Dim info As FileInfoModel = DirectCast(model.Row, FileInfoModel)

            ' Example: CreateFolder "C:\out", CreateFileName " report " and Extention ".gz" give
            ' "C:\out\report.gz". Only the file name is trimmed; the extension is used as given.
            Dim archivePath As String = IO.Path.Combine(info.CreateFolder, info.CreateFileName.Trim & info.Extention)

            Dim ccc As New CompressCallClassModel

            ccc.CompressClass = GetType(T)
            ' The order must match the compressor constructors: model, archive path, intermediate
            ' path, helper. Passing Nothing as the intermediate path makes Execute add every file
            ' of the model directly, with no tar step.
            ccc.ClassConstractors = New Object() {model, archivePath, Nothing, helper}
            ccc.TargetModel = model

            Return ccc
        End Function
    End Class
End Namespace
