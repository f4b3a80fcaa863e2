Imports System.Windows.Input
Imports RalroRixUtil.BusinessLogic
Imports RalroRixUtil.DataSet.DataGridDataSet
Imports RalroRixUtil.Model.Setting
Imports RalroRixUtil.Util
Imports RalroRixUtil.ViewModel

Namespace RalroRix.ViewModel
    ''' <summary>
    ''' ファイル圧縮で作る圧縮形式の一覧画面のViewModel。初期データは {形式の表, 選択済みの形式}。
    ''' </summary>
    Public Class CompressFormatsViewModel
        Inherits AbstractViewModel

        Private _businessLogic As CompressFormatsBusinessLogic

        Public Overrides ReadOnly Property BusinessLogic As AbstractBusinessLogic
            Get
                If _businessLogic Is Nothing Then
                    _businessLogic = New CompressFormatsBusinessLogic(Me)
                End If
                Return _businessLogic
            End Get
        End Property

        ''' <summary>形式の一覧(dcSelected: 作る形式)</summary>
        Public ReadOnly Property CompressFormats As New dtFileFormatDataTable

        ''' <summary>一覧で選択されている行(画面が選択の変更時に入れる)</summary>
        Public Property GridSelectedRowViews As New List(Of DataRowView)

        ''' <summary>OKで閉じたらTrue、キャンセルならFalse</summary>
        Public Property DialogResult As Boolean?

        Public Overrides Sub SetInitializeData(data As Object)
            Dim args = DirectCast(data, Object())
            DataTableCopyUtil.CopyTable(DirectCast(args(0), dtFileFormatDataTable), CompressFormats)
            Dim selected = DirectCast(args(1), List(Of SettingFileCompModel.FileCompFormat))
            For Each row In CompressFormats
                row.dcSelected = selected.Contains(CType(row.dcValue, SettingFileCompModel.FileCompFormat))
            Next
        End Sub

        Public ReadOnly Property ContentRendered As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property GridMenuSelectedAddCheck As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property GridMenuSelectedRemoveCheck As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property GridMenuAllCheck As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property GridMenuAllReverse As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property GridMenuAllNoCheck As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property ButtonOk As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property ButtonCancel As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property GridSelectionChanged As ICommand = New GenericCommand(Nothing, Nothing, Me)
    End Class
End Namespace
