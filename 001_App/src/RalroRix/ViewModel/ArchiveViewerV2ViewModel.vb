Imports RalroRixUtil.Archiver.Extract.Entries
Imports RalroRixUtil.BusinessLogic
Imports RalroRixUtil.ViewModel
Imports RalroRix.Model

Namespace RalroRix.ViewModel
    ''' <summary>
    ''' 書庫の内容ビュー(App.Resources.MainWindow)のViewModel。
    ''' ExtractBusinessLogic.ExtractFileView が渡す書庫のエントリを、その文字コードで一覧にする。
    ''' </summary>
    Public Class ArchiveViewerV2ViewModel
        Inherits AbstractViewModel

        Private _businessLogic As ArchiveViewerV2Logic

        Public Overrides ReadOnly Property BusinessLogic As AbstractBusinessLogic
            Get
                If _businessLogic Is Nothing Then
                    _businessLogic = New ArchiveViewerV2Logic(Me)
                End If
                Return _businessLogic
            End Get
        End Property

        ''' <summary>書庫内のエントリ</summary>
        Public ReadOnly Property Entries As New List(Of AbstractEntry)

        Public Overrides Sub SetInitializeData(data As Object)
            For Each param In DirectCast(data, List(Of ArchiveViewParamModel))
                Entries.AddRange(param.archive.GetEntries(param.codePage))
            Next
        End Sub

        ''' <summary>
        ''' 内容ビューは表示だけで、コマンドを持たない
        ''' </summary>
        Private Class ArchiveViewerV2Logic
            Inherits AbstractBusinessLogic

            Private ReadOnly _viewModel As ArchiveViewerV2ViewModel

            Public Sub New(viewModel As ArchiveViewerV2ViewModel)
                _viewModel = viewModel
            End Sub

            Public Overrides ReadOnly Property ViewModel As AbstractViewModel
                Get
                    Return _viewModel
                End Get
            End Property
        End Class
    End Class
End Namespace
