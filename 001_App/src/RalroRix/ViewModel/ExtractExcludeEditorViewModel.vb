' A WPF view model for an editor dialog that holds one exclusion entry: a table of selectable
' exclusion types, a nullable exclusion type and an exclusion value. The business logic object is
' built lazily and receives this instance. SetInitializeData fills the view model from an
' ExcludeEntry, and the two editable values raise change notifications through CallRaiseEvent. The
' constructor gives each instance its own type table and builds four commands whose CanExecute
' always returns True.
Imports System.ComponentModel
Imports System.Windows
Imports RalroRixUtil.ViewModel

Namespace RalroRix.ViewModel
    Public Class ExtractExcludeEditorViewModel
        Inherits AbstractViewModel

        Private _businessLogic As ExtractExcludeEditorLogic
        Private _returnCode As Boolean

        Public Overrides ReadOnly Property BusinessLogic As RalroRixUtil.BusinessLogic.AbstractBusinessLogic
            Get
                ' The logic is created on first access and cached, so every later read returns the
                ' same instance bound to this view model.
                If _businessLogic Is Nothing Then
                    _businessLogic = New ExtractExcludeEditorLogic(Me)
                End If

                Return _businessLogic
            End Get
        End Property

        ''' <summary>
        ''' A plain field-backed flag with no change notification, so bindings do not see updates to
        ''' it.
        ''' </summary>
        Public Property ReturnCode As Boolean
            Get
                Return _returnCode
            End Get
            Set(value As Boolean)
                _returnCode = value
            End Set
        End Property

#Region "Commannd"
        Public Property Initialize As Windows.Input.ICommand
        Public Property ContentRendered As Windows.Input.ICommand
        Public Property ClickOk As Windows.Input.ICommand
        Public Property ClickCancel As Windows.Input.ICommand
#End Region

        ''' <summary>
        ''' Registered as read-only, so only code holding this key can set the value. The metadata
        ''' default is one table instance shared as the default by every view model, which is why
        ''' the constructor sets a fresh table.
        ''' </summary>
        Public Shared ReadOnly ExtractExcludeTypeKey As DependencyPropertyKey =
            DependencyProperty.RegisterReadOnly("ExtractExcludeType",
                                                GetType(RalroRixUtil.DataSet.DataGridDataSet.dtExtractExcludeTypeDataTable),
                                                GetType(ExtractExcludeEditorViewModel),
                                                New FrameworkPropertyMetadata(New RalroRixUtil.DataSet.DataGridDataSet.dtExtractExcludeTypeDataTable,
                                                                              FrameworkPropertyMetadataOptions.None))
        ''' <summary>
        ''' The public identifier used by GetValue and bindings; it exposes the key's property
        ''' without exposing the key.
        ''' </summary>
        Public Shared ReadOnly ExtractExcludeTypeProperty As DependencyProperty = ExtractExcludeTypeKey.DependencyProperty

        Public Property ExtractExcludeType As RalroRixUtil.DataSet.DataGridDataSet.dtExtractExcludeTypeDataTable
            Get
                Return CType(GetValue(ExtractExcludeTypeProperty), RalroRixUtil.DataSet.DataGridDataSet.dtExtractExcludeTypeDataTable)
            End Get
            Set(value As RalroRixUtil.DataSet.DataGridDataSet.dtExtractExcludeTypeDataTable)
                SetValue(ExtractExcludeTypeProperty, value)
            End Set
        End Property


        ''' <summary>
        ''' 除外区分 
        ''' </summary>
        Public Shared ReadOnly ExcludeTypeProperty As DependencyProperty =
           DependencyProperty.Register("ExcludeType", GetType(Integer?), GetType(ExtractExcludeEditorViewModel), New FrameworkPropertyMetadata())
        ''' <summary>
        ''' Besides updating the dependency property, the setter raises PropertyChanged by name. A
        ''' SetValue call made directly on ExcludeTypeProperty skips that notification.
        ''' </summary>
        Public Property ExcludeType As Integer?
            Get
                Return CType(GetValue(ExcludeTypeProperty), Integer?)
            End Get
            Set(value As Integer?)
                SetValue(ExcludeTypeProperty, value)
                CallRaiseEvent(New PropertyChangedEventArgs("ExcludeType"))
            End Set
        End Property

        ''' <summary>
        ''' 除外値
        ''' </summary>
        Public Shared ReadOnly ExcludeValueProperty As DependencyProperty =
           DependencyProperty.Register("ExcludeValue", GetType(String), GetType(ExtractExcludeEditorViewModel), New FrameworkPropertyMetadata())
        ''' <summary>
        ''' Like ExcludeType, notification is raised only when the change goes through this
        ''' property.
        ''' </summary>
        Public Property ExcludeValue As String
            Get
                Return CType(GetValue(ExcludeValueProperty), String)
            End Get
            Set(value As String)
                SetValue(ExcludeValueProperty, value)
                CallRaiseEvent(New PropertyChangedEventArgs("ExcludeValue"))
            End Set
        End Property


        Public Overrides Sub SetInitializeData(data As Object)
            ' CType throws InvalidCastException when data is another type. Nothing passes the cast
            ' and leaves every value unchanged.
            Dim initData As ExcludeEntry = CType(data, ExcludeEntry)

            If Not initData Is Nothing Then
                ' The entry's rows are copied into this instance's existing table instead of
                ' replacing the reference, so the table set in the constructor stays in place.
                RalroRixUtil.Util.DataTableCopyUtil.CopyTable(initData.ExtractExcludeType, Me.ExtractExcludeType)
                ' The entry's value is wrapped in a nullable, so after initialization ExcludeType
                ' always has a value.
                Me.ExcludeType = New Integer?(initData.ExcludeType)
                Me.ExcludeValue = initData.ExcludeValue
            End If

        End Sub

        Public Sub New()

            ' The value is set through the key because the property is read-only. This gives each
            ' instance its own table instead of the shared metadata default.
            SetValue(ExtractExcludeTypeKey, New RalroRixUtil.DataSet.DataGridDataSet.dtExtractExcludeTypeDataTable)

            '初期処理
            Initialize = New GenericCommand(Sub()
                                                '処理無し
                                            End Sub,
                                            Function(param) True,
                                            Me)

            '画面表示完了時処理
            ContentRendered = New GenericCommand(Sub()
                                                     '処理無し
                                                 End Sub,
                                                 Function(param) True,
                                                 Me)

            ' Clicking OK runs an empty action and is always enabled. The view model itself is
            ' passed as the last argument.
            ClickOk = New GenericCommand(Sub()
                                             '処理無し
                                         End Sub,
                                        Function(param) True,
                                        Me)

            ' Cancel is built the same way, with an empty action and a CanExecute that always
            ' returns True.
            ClickCancel = New GenericCommand(Sub()
                                                 '処理無し
                                             End Sub,
                                             Function(param) True,
                                             Me)

        End Sub
    End Class
End Namespace
