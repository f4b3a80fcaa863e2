' Provides the business logic behind an association list screen, whose view model exposes one
' Boolean property per association setting. The constructor builds a fixed table of 24 entries,
' each pairing a setting key with a view model property name, both read from resource strings.
' AssociationInitialize copies each setting's enabled state into its property, and OkClick writes
' the checkbox states back after a Yes/No confirmation and then saves. Both methods walk the same
' detailList, so the table must be filled before either runs.
Imports RalroRix.ViewModel
Imports RalroRixUtil.BusinessLogic
Imports RalroRixUtil.Util
Imports RalroRixUtil.View.Trigger.Dialog
Imports RalroRixUtil.ViewModel


''' <summary>
''' MainWindowV2関連連携一覧のビジネスロジッククラス
''' </summary>
Public NotInheritable Class MainWindowAssociationLogic
    Inherits AbstractBusinessLogic

    ''' <summary>
    ''' 連携一覧ViewModel
    ''' </summary>
    Private vm As MainWindowV2AssociationViewModel
    ''' <summary>
    ''' 連携一覧詳細
    ''' </summary>
    Private detailList As New List(Of AssociationEntry)


    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="vm">連携一覧ViewModel</param>
    Public Sub New(vm As MainWindowV2AssociationViewModel)
        ' Keep the view model reference, because both the reflection calls and the ViewModel
        ' property read and write this instance.
        Me.vm = vm

        ' Each entry joins a setting key to the view model property that shows it. The property
        ' name has to name a Boolean property on the view model, because both methods read or
        ' write it by reflection under that name.
        Dim entry1 As New AssociationEntry
        entry1.SetSettingKey(ResourceStrings.GetString(-315332678))
        entry1.SetPropertyName(ResourceStrings.GetString(-315332681))
        detailList.Add(entry1)

        ' Entries are added in a fixed order, and both methods visit detailList in that same
        ' order.
        Dim entry2 As New AssociationEntry
        entry2.SetSettingKey(ResourceStrings.GetString(-315332734))
        entry2.SetPropertyName(ResourceStrings.GetString(-315332705))
        detailList.Add(entry2)

        Dim entry3 As New AssociationEntry
        entry3.SetSettingKey(ResourceStrings.GetString(-315332630))
        entry3.SetPropertyName(ResourceStrings.GetString(-315332640))
        detailList.Add(entry3)

        Dim entry4 As New AssociationEntry
        entry4.SetSettingKey(ResourceStrings.GetString(-315332612))
        entry4.SetPropertyName(ResourceStrings.GetString(-315332663))
        detailList.Add(entry4)

        Dim entry5 As New AssociationEntry
        entry5.SetSettingKey(ResourceStrings.GetString(-315332668))
        entry5.SetPropertyName(ResourceStrings.GetString(-315332654))
        detailList.Add(entry5)

        Dim entry6 As New AssociationEntry
        entry6.SetSettingKey(ResourceStrings.GetString(-315332818))
        entry6.SetPropertyName(ResourceStrings.GetString(-315332805))
        detailList.Add(entry6)

        Dim entry7 As New AssociationEntry
        entry7.SetSettingKey(ResourceStrings.GetString(-315332810))
        entry7.SetPropertyName(ResourceStrings.GetString(-315332861))
        detailList.Add(entry7)

        Dim entry8 As New AssociationEntry
        entry8.SetSettingKey(ResourceStrings.GetString(-315332834))
        entry8.SetPropertyName(ResourceStrings.GetString(-315332760))
        detailList.Add(entry8)

        Dim entry9 As New AssociationEntry
        entry9.SetSettingKey(ResourceStrings.GetString(-315332744))
        entry9.SetPropertyName(ResourceStrings.GetString(-315332791))
        detailList.Add(entry9)

        Dim entry10 As New AssociationEntry
        entry10.SetSettingKey(ResourceStrings.GetString(-315332776))
        entry10.SetPropertyName(ResourceStrings.GetString(-315332778))
        detailList.Add(entry10)

        Dim entry11 As New AssociationEntry
        entry11.SetSettingKey(ResourceStrings.GetString(-315332958))
        entry11.SetPropertyName(ResourceStrings.GetString(-315332929))
        detailList.Add(entry11)

        Dim entry12 As New AssociationEntry
        entry12.SetSettingKey(ResourceStrings.GetString(-315332982))
        entry12.SetPropertyName(ResourceStrings.GetString(-315332985))
        detailList.Add(entry12)

        Dim entry13 As New AssociationEntry
        entry13.SetSettingKey(ResourceStrings.GetString(-315332974))
        entry13.SetPropertyName(ResourceStrings.GetString(-315332881))
        detailList.Add(entry13)

        Dim entry14 As New AssociationEntry
        entry14.SetSettingKey(ResourceStrings.GetString(-315332870))
        entry14.SetPropertyName(ResourceStrings.GetString(-315332873))
        detailList.Add(entry14)

        Dim entry15 As New AssociationEntry
        entry15.SetSettingKey(ResourceStrings.GetString(-315332926))
        entry15.SetPropertyName(ResourceStrings.GetString(-315332898))
        detailList.Add(entry15)

        Dim entry16 As New AssociationEntry
        entry16.SetSettingKey(ResourceStrings.GetString(-315333080))
        entry16.SetPropertyName(ResourceStrings.GetString(-315333084))
        detailList.Add(entry16)

        Dim entry17 As New AssociationEntry
        entry17.SetSettingKey(ResourceStrings.GetString(-315333066))
        entry17.SetPropertyName(ResourceStrings.GetString(-315333117))
        detailList.Add(entry17)

        Dim entry18 As New AssociationEntry
        entry18.SetSettingKey(ResourceStrings.GetString(-315333090))
        entry18.SetPropertyName(ResourceStrings.GetString(-315333100))
        detailList.Add(entry18)

        Dim entry19 As New AssociationEntry
        entry19.SetSettingKey(ResourceStrings.GetString(-315333024))
        entry19.SetPropertyName(ResourceStrings.GetString(-315332995))
        detailList.Add(entry19)

        Dim entry20 As New AssociationEntry
        entry20.SetSettingKey(ResourceStrings.GetString(-315333048))
        entry20.SetPropertyName(ResourceStrings.GetString(-315333051))
        detailList.Add(entry20)

        Dim entry21 As New AssociationEntry
        entry21.SetSettingKey(ResourceStrings.GetString(-315333040))
        entry21.SetPropertyName(ResourceStrings.GetString(-315334227))
        detailList.Add(entry21)

        Dim entry22 As New AssociationEntry
        entry22.SetSettingKey(ResourceStrings.GetString(-315334216))
        entry22.SetPropertyName(ResourceStrings.GetString(-315334219))
        detailList.Add(entry22)

        Dim entry23 As New AssociationEntry
        entry23.SetSettingKey(ResourceStrings.GetString(-315334272))
        entry23.SetPropertyName(ResourceStrings.GetString(-315334243))
        detailList.Add(entry23)

        Dim entry24 As New AssociationEntry
        entry24.SetSettingKey(ResourceStrings.GetString(-315334168))
        entry24.SetPropertyName(ResourceStrings.GetString(-315334170))
        detailList.Add(entry24)
    End Sub

    ''' <summary>
    ''' ViewModelプロパティ
    ''' </summary>
    Public Overrides ReadOnly Property ViewModel As AbstractViewModel
        Get
            ' Hands the base class the same view model that the reflection calls work on.
            Return vm
        End Get
    End Property

    ''' <summary>
    ''' 連携一覧初期化メソッド
    ''' </summary>
    ''' <param name="param">パラメータ</param>
    Public Sub AssociationInitialize(param As Object)

        '関連連携の詳細のデフォルト値を設定
        For Each d In detailList
            ' Sets each checkbox property from the stored enabled state of its setting key, so the
            ' screen opens showing the current configuration.
            ReflectionUtil.SetProperty(vm, d.GetPropertyName(), AssociationSettings.DoesAssociationEnabled(d.GetSettingKey()))
        Next

        ' The view model's IsEnable comes from AssociationGate, not from any single entry, so it
        ' can be false even when some entries are checked.
        vm.IsEnable = AssociationGate.DoesOpen()
    End Sub

    ''' <summary>
    ''' OKボタンクリック時の処理
    ''' </summary>
    ''' <param name="param">パラメータ</param>
    Public Sub OkClick(param As Object)

        ' Asks for confirmation first. Until the user answers Yes, no setting is changed and
        ' nothing is saved.
        Dim result = MyBase.RaiseShowDaialogEvent(New MessageYesNoDialog(DialogUtil.MessageKind.question, XmlMessageUtil.GetMessageAsAid(ResourceStrings.GetString(-315334158))))
        ' A No answer returns here, leaving the settings exactly as they were before the click.
        If (result = False) Then
            Return
        End If

        '関連連携
        For Each l In detailList
            ' A checked box enables its setting whatever its current state. An unchecked box
            ' disables it only if it is currently enabled, so settings that are already off get no
            ' write.
            If ReflectionUtil.GetProperty(Of Boolean)(vm, l.GetPropertyName()) Then
                '連携がチェックされている場合は、連携を有効にする
                AssociationSettings.SetAssociationEnabled(l.GetSettingKey())
            ElseIf AssociationSettings.DoesAssociationEnabled(l.GetSettingKey()) Then
                ' This is reached only for an unchecked entry whose setting reads as enabled.
                AssociationSettings.SetAssociationDisabled(l.GetSettingKey())
            End If
        Next

        '連携全てのチェックが外されている場合は、連携管理も無効
        Dim checked As Integer = 0
        ' This count runs after the write loop above, so it queries the settings as just updated.
        ' For example, with all 24 boxes unchecked, every enabled key was disabled above and
        ' checked stays 0.
        For Each l In detailList
            If AssociationSettings.DoesAssociationEnabled(l.GetSettingKey()) Then
                checked += 1
            End If
        Next
        ' Management is only ever turned off here, never on. Checking one box after management was
        ' disabled does not re-enable management.
        If checked = 0 Then
            ' Management is disabled only when it reads as enabled, which avoids a redundant
            ' write.
            If AssociationSettings.DoesAssociationManagementEnabled() = True Then
                AssociationSettings.SetAssociationManagementDisabled()
            End If
        End If

        '更新したConfigを保存する
        AssociationSettings.Save()
    End Sub

    ''' <summary>
    ''' 連携管理
    ''' </summary>
    Private NotInheritable Class AssociationEntry
        ''' <summary>
        ''' ViewModelのプロパティ名
        ''' </summary>
        Private propertyName As String
        ''' <summary>
        ''' 連携コード
        ''' </summary>
        Private settingKey As String

        ''' <summary>
        ''' Both fields start as Nothing until the setters run, and the constructor sets both for
        ''' every entry it adds.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Returns the view model property name that the reflection get and set calls use.
        ''' </summary>
        Public Function GetPropertyName() As String
            Return propertyName
        End Function

        ''' <summary>
        ''' Stores the property name for later reflection lookups. The value is not checked here
        ''' against the view model.
        ''' </summary>
        Public Sub SetPropertyName(value As String)
            propertyName = value
        End Sub

        ''' <summary>
        ''' Returns the key passed to every AssociationSettings query and update for this entry.
        ''' </summary>
        Public Function GetSettingKey() As String
            Return settingKey
        End Function

        ''' <summary>
        ''' Stores the setting key exactly as given, without validating it against
        ''' AssociationSettings.
        ''' </summary>
        Public Sub SetSettingKey(value As String)
            settingKey = value
        End Sub
    End Class

End Class
