Imports System.ComponentModel
Imports System.Windows
Imports System.Windows.Input
Imports System.Windows.Media
Imports RalroRixUtil.BusinessLogic
Imports RalroRixUtil.DataSet.DataGridDataSet
Imports RalroRixUtil.Util
Imports RalroRixUtil.ViewModel

Namespace RalroRix.ViewModel
    ''' <summary>
    ''' 展開前に除外リストを確認・編集する画面のViewModel。初期データはExtractExcludeSet(表はコピーして編集する)。
    ''' </summary>
    Public Class ExtractExcludeFilterViewModel
        Inherits AbstractViewModel

        Private _businessLogic As ExtractExcludeBusinessLogic

        Public Overrides ReadOnly Property BusinessLogic As AbstractBusinessLogic
            Get
                If _businessLogic Is Nothing Then
                    _businessLogic = New ExtractExcludeBusinessLogic(Me)
                End If
                Return _businessLogic
            End Get
        End Property

        ''' <summary>除外リスト</summary>
        Public ReadOnly Property ExtractExcludeFile As New dtExtractExcludeFileDataTable

        ''' <summary>除外の種類</summary>
        Public ReadOnly Property ExtractExcludeType As New dtExtractExcludeTypeDataTable

        ''' <summary>除外リストで選択されている行(画面が選択の変更時に入れる)</summary>
        Public Property ExcludeGridSelectedRowViews As New List(Of DataRowView)

        ''' <summary>「はい」で閉じたらTrue</summary>
        Public Property DialogResult As Boolean?

        ''' <summary>ヘルプのアイコン</summary>
        Public Shared ReadOnly QuestionProperty As DependencyProperty = DependencyProperty.Register("Question", GetType(ImageSource), GetType(ExtractExcludeFilterViewModel), New FrameworkPropertyMetadata())
        Public Property Question As ImageSource
            Get
                Return DirectCast(GetValue(QuestionProperty), ImageSource)
            End Get
            Set(value As ImageSource)
                SetValue(QuestionProperty, value)
                CallRaiseEvent(New PropertyChangedEventArgs("Question"))
            End Set
        End Property

        Public Overrides Sub SetInitializeData(data As Object)
            Dim excludeSet = DirectCast(data, ExtractExcludeSet)
            DataTableCopyUtil.CopyTable(excludeSet.ExtractExcludeFile, ExtractExcludeFile)
            DataTableCopyUtil.CopyTable(excludeSet.ExtractExcludeType, ExtractExcludeType)
        End Sub

        Public ReadOnly Property Initialize As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property ShowXmlMessage As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property GridCheckedChange As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property ExtractExcludeAdd As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property ExtractExcludeEdit As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property ExtractExcludeRemove As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property ExcludeGridMenuSelectedAddCheck As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property ExcludeGridMenuSelectedRemoveCheck As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property ExcludeGridMenuAllCheck As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property ExcludeGridMenuAllReverse As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property ExcludeGridMenuAllNoCheck As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property ConfirmYes As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property ConfirmNo As ICommand = New GenericCommand(Nothing, Nothing, Me)
    End Class
End Namespace
