' Holds the WPF application class together with its windows and value converters. On startup the
' application loads the stored common settings. A non-empty stored language overrides the app
' settings, and the app settings are then copied into the configuration object returned by
' ExecuteFileConfig.GetInstance. On a normal exit it saves the settings and releases the log file.
' Any exception that reaches the dispatcher is shown in the unhandled-error window, after which
' the process ends with code -1. The converters turn bound values into an enabled flag,
' visibility, opacity, row and button brushes, and cached system icons.
Imports System.Globalization

Namespace App
    ''' <summary>
    ''' コンバーター（件数上限判定）
    ''' </summary>
    Public NotInheritable Class ComparisonToBoolConverter
        Implements System.Windows.Data.IValueConverter

        ''' <summary>
        ''' コンバーター処理(サービス選択[ボタン]利用可否判定)
        ''' </summary>
        ''' <param name="value">アプリケーション設定_サービス選択</param>
        ''' <param name="targetType"></param>
        ''' <param name="parameter">サービス毎の件数</param>
        ''' <param name="culture"></param>
        ''' <returns>利用不可判定結果</returns>
        ''' <remarks></remarks>
        Public Function Convert(ByVal value As Object,
            ByVal targetType As System.Type,
            ByVal parameter As Object,
            ByVal culture As System.Globalization.CultureInfo) _
            As Object _
            Implements System.Windows.Data.IValueConverter.Convert
            ' Holds a boxed Boolean that becomes False once the count in value has reached the
            ' limit in parameter.
            Dim isNotExceed As Object

            ' CInt converts both sides, so a limit written as text in markup, such as "5", still
            ' works. With value 5 and parameter 5 the result is False; with value 4 it is True. A
            ' value that cannot be converted makes CInt throw.
            If CInt(value) >= CInt(parameter) Then
                isNotExceed = False
            Else
                isNotExceed = True
            End If

            Return isNotExceed
        End Function

        ''' <summary>
        ''' コンバーター戻し処理
        ''' </summary>
        ''' <param name="value">バインド元の値</param>
        ''' <param name="targetType"></param>
        ''' <param name="parameter"></param>
        ''' <param name="culture"></param>
        ''' <returns>変換されたコレクションデータ</returns>
        ''' <remarks></remarks>
        Public Function ConvertBack(ByVal value As Object,
            ByVal targetType As System.Type,
            ByVal parameter As Object,
            ByVal culture As System.Globalization.CultureInfo) _
            As Object _
            Implements System.Windows.Data.IValueConverter.ConvertBack
            ' These bindings are one-way only; a binding that tries to write back gets
            ' NotSupportedException.
            Throw New System.NotSupportedException
        End Function
    End Class

    ''' <summary>
    ''' コンバーター(真偽値から表示状態を取得)
    ''' </summary>
    Public NotInheritable Class BoolToVisibilityConverter
        Implements System.Windows.Data.IValueConverter

        ''' <summary>
        ''' コンバーター処理(表示状態取得)
        ''' </summary>
        ''' <param name="value">表示可否</param>
        ''' <param name="targetType"></param>
        ''' <param name="parameter"></param>
        ''' <param name="culture"></param>
        ''' <returns>表示状態</returns>
        ''' <remarks></remarks>
        Public Function Convert(ByVal value As Object,
            ByVal targetType As System.Type,
            ByVal parameter As Object,
            ByVal culture As System.Globalization.CultureInfo) _
            As Object _
            Implements System.Windows.Data.IValueConverter.Convert

            Dim visibility As Object

            ' CBool accepts a Boolean or a convertible value such as the string "True". False
            ' yields Collapsed, which, unlike Hidden, also removes the element from layout.
            If CBool(value) Then
                visibility = Windows.Visibility.Visible
            Else
                visibility = Windows.Visibility.Collapsed
            End If

            Return visibility
        End Function

        ''' <summary>
        ''' コンバーター戻し処理
        ''' </summary>
        ''' <param name="value">バインド元の値</param>
        ''' <param name="targetType"></param>
        ''' <param name="parameter"></param>
        ''' <param name="culture"></param>
        ''' <returns>変換されたコレクションデータ</returns>
        ''' <remarks></remarks>
        Public Function ConvertBack(ByVal value As Object,
            ByVal targetType As System.Type,
            ByVal parameter As Object,
            ByVal culture As System.Globalization.CultureInfo) _
            As Object _
            Implements System.Windows.Data.IValueConverter.ConvertBack
            ' As with the other one-way converters here, writing back throws.
            Throw New System.NotSupportedException
        End Function

    End Class

    ''' <summary>
    ''' アプリケーション
    ''' </summary>
    Partial Public NotInheritable Class RalroRixApplication
        Inherits System.Windows.Application

        ''' <summary>
        ''' The handlers are attached in the constructor so they are in place before the Startup
        ''' event is raised.
        ''' </summary>
        Public Sub New()
            ' On a normal exit the settings are saved first and the log file is released
            ' afterwards.
            AddHandler Me.Exit,
                Sub(s As Object, _
                    eventArgs As System.Windows.ExitEventArgs)
                    '設定情報を保存する
                    SettingsAccess.AppSettings.Save()

                    'ログファイル解放処理
                    RalroRixUtil.Util.LogUtil.ReleaseLogFile()

                End Sub

            ' Exceptions raised on the UI thread's dispatcher go to the handler below, which shows
            ' them and then ends the process.
            AddHandler Me.DispatcherUnhandledException,
                AddressOf Application_DispatcherUnhandledException

            '.NET4.5追加機能 マルチコアJIT設定
            RalroRixUtil.Util.ThreadUtil.EnableMulticoreJit("RalroRixSingle.jit")

        End Sub

        ''' <summary>
        ''' 起動時に実行される処理
        ''' </summary>
        ''' <param name="s"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Private Sub Application_Startup(ByVal s As Object, _
                                        ByVal e As System.Windows.StartupEventArgs) _
            Handles Me.Startup
            ' Path.Combine joins the four parts in order: local application data, the company name
            ' from this assembly's attributes, "RalroRixMainte", then "setting". This is the file
            ' the common settings are read from.
            Dim setting As RalroRixUtil.Model.Setting.CommonSettings = _
                RalroRixUtil.Util.SettingUtil.LoadSetting(
                    Of RalroRixUtil.Model.Setting.CommonSettings)(
                        System.IO.Path.Combine(
                            {
                                Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData),
                                MyServices.GetApplication().GetAssemblyInfo().CompanyName,
                                "RalroRixMainte",
                                "setting"
                            }
                        ))

            ' Only a non-empty stored language replaces the app setting; otherwise the app
            ' settings keep their own language.
            If (Not String.IsNullOrEmpty(setting.Language)) Then
                SettingsAccess.AppSettings.Language = setting.Language
            End If

            ' This must run after the language override above, because Language is copied from the
            ' app settings at this point and would otherwise miss the stored value.
            Dim config As RalroRixUtil.Model.Setting.ExecuteFileConfig =
            RalroRixUtil.Model.Setting.ExecuteFileConfig.GetInstance()
            config.EnableMultithread = SettingsAccess.AppSettings.EnableMultithread
            config.MaximumThreadCount = SettingsAccess.AppSettings.MaximumThreadCount
            config.Language = SettingsAccess.AppSettings.Language
            config.StoragePeriodOfTheLog = SettingsAccess.AppSettings.StoragePeriodOfTheLog
            config.IsStoreApp = SettingsAccess.AppSettings.IsStoreApp
            ' TemporaryLanguage is always set to the Japanese message file name, whatever language
            ' is in use, and the minimised-window flag is always True.
            config.TemporaryLanguage = RalroRixUtil.Util.MessageUtil.MESSAGE_JA_FILE_NAME
            config.IsWindowStatusMin = True

        End Sub

        ''' <summary>
        ''' アンハンドル例外発生時にエラー画面を表示して異常終了する
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Private Sub Application_DispatcherUnhandledException(ByVal sender As Object, ByVal e As System.Windows.Threading.DispatcherUnhandledExceptionEventArgs)
            ' The exception is handed to the error window's view model before the window is shown,
            ' so its details are available when it opens.
            Dim view As UnhandledErrorWindow = New UnhandledErrorWindow()
            CType(view.DataContext, RalroRixSingle.ViewModel.UnhandledErrorViewModel).SetInitializeData(e.Exception)
            ' Owning the dialog by the main window keeps it above that window.
            view.Owner = RalroRixSingle.ViewModel.MainWindowViewModel.Instance

            ' ShowDialog blocks until the user closes the error window, so the exit below waits
            ' for that.
            view.ShowDialog()

            ' Marking the exception handled stops WPF's own handling of it; Environment.Exit then
            ' ends the process with exit code -1.
            e.Handled = True

            Environment.Exit(-1)
        End Sub

        ''' <summary>
        ''' アセンブリ情報を取得する
        ''' </summary>
        ''' <returns>アセンブリ情報</returns>
        ''' <remarks></remarks>
        <System.Diagnostics.DebuggerHidden()>
        Friend Function GetAssemblyInfo() As Microsoft.VisualBasic.ApplicationServices.AssemblyInfo
            ' Wraps the assembly that contains this code, so the CompanyName read in Startup comes
            ' from this application's assembly attributes.
            Return New Microsoft.VisualBasic.ApplicationServices.AssemblyInfo(System.Reflection.Assembly.GetExecutingAssembly())
        End Function

    End Class

    ''' <summary>
    ''' コンバーター(有効無効を判定してグレーアウト処理を行う)　入力値:Boolean
    ''' </summary>
    Public NotInheritable Class RowHighlightBrushConverter
        Implements System.Windows.Data.IMultiValueConverter

        ''' <summary>
        ''' コンバーター処理(行の背景色取得)
        ''' </summary>
        ''' <param name="values">使用可能オブジェクト選択および行ホバー状態</param>
        ''' <param name="targetType"></param>
        ''' <param name="parameter">行ホバー状態反映可能フラグ</param>
        ''' <param name="culture"></param>
        ''' <returns>変換後の値</returns>
        ''' <remarks></remarks>
        Public Function Convert(ByVal values() As Object,
            ByVal targetType As System.Type,
            ByVal parameter As Object,
            ByVal culture As System.Globalization.CultureInfo) _
            As Object _
            Implements System.Windows.Data.IMultiValueConverter.Convert

            ' The values must arrive in order: values(0), then values(1), then an optional third
            ' value. The first two must be convertible to Boolean, or CType throws; an unresolved
            ' binding passing DependencyProperty.UnsetValue is one such case.
            Dim isCol1UseAble As Boolean
            Dim isCol2InRowEvent As Boolean
            ' Defaults to True, so bindings with only two values still get a highlight colour; a
            ' third Boolean value, when present, can turn it off.
            Dim isUpdateRowEvent As Boolean = True
            Dim IsColorChange As Object

            isCol1UseAble = CType(values(0), Boolean)
            isCol2InRowEvent = CType(values(1), Boolean)

            '2017.07 ver2対応
            If values.Length > 2 AndAlso TypeOf values(2) Is Boolean Then
                ' A third value that is not a Boolean is ignored and leaves the default True.
                isUpdateRowEvent = CType(values(2), Boolean)
            End If

            ' Traced: {True, True} gives LightPink, {False, False} gives LightBlue, and {True,
            ' True, False} gives DarkGray. In both inner branches the colour follows values(1):
            ' True gives LightPink and False gives LightBlue.
            If isUpdateRowEvent Then
                If isCol1UseAble Then
                    If isCol2InRowEvent Then
                        IsColorChange = Windows.Media.Brushes.LightPink '2列目選択状態、選択外の始点のセル
                    Else
                        IsColorChange = Windows.Media.Brushes.LightBlue '1列目を選択状態、ドラッグ範囲内のセル
                    End If
                Else
                    If isCol2InRowEvent Then
                        IsColorChange = Windows.Media.Brushes.LightPink '2列目を非選択状態、選択外の未選択状態のセル２列目
                    Else
                        IsColorChange = Windows.Media.Brushes.LightBlue 'すべて非選択状態
                    End If

                End If
            Else
                ' DarkGray is returned whenever the third value is False, whatever the first two
                ' are.
                IsColorChange = Windows.Media.Brushes.DarkGray
            End If

            Return IsColorChange

        End Function

        ''' <summary>
        ''' コンバーター戻し処理
        ''' </summary>
        ''' <param name="value">バインド元の値</param>
        ''' <param name="targetTypes"></param>
        ''' <param name="parameter"></param>
        ''' <param name="culture"></param>
        ''' <returns>変換されたコレクションデータ</returns>
        ''' <remarks></remarks>
        Public Function ConvertBack(ByVal value As Object,
            ByVal targetTypes() As System.Type,
            ByVal parameter As Object,
            ByVal culture As System.Globalization.CultureInfo) _
            As Object() _
            Implements System.Windows.Data.IMultiValueConverter.ConvertBack
            Throw New System.NotSupportedException
        End Function

    End Class

    ''' <summary>
    ''' コンバーター(システムアイコン画像取得)
    ''' </summary>
    Public NotInheritable Class IconImageConverter
        Implements System.Windows.Data.IValueConverter

        ''' <summary>
        ''' Shared by every instance of this converter and created on first use. An icon fetched for
        ''' one binding is reused by every later conversion with the same key.
        ''' </summary>
        Private Shared imageSourceDictionary As Dictionary(Of String, System.Windows.Media.ImageSource)

        ''' <summary>
        ''' コンバーター処理()
        ''' </summary>
        ''' <param name="value">システムアイコンID</param>
        ''' <param name="targetType"></param>
        ''' <param name="parameter">アイコン取得制御ID</param>
        ''' <param name="culture"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function Convert(ByVal value As Object,
            ByVal targetType As System.Type,
            ByVal parameter As Object,
            ByVal culture As System.Globalization.CultureInfo) _
            As Object _
            Implements System.Windows.Data.IValueConverter.Convert
            If imageSourceDictionary Is Nothing Then
                imageSourceDictionary = New Dictionary(Of String, System.Windows.Media.ImageSource)
            End If

            ' The cache key is the text of value followed by the text of parameter. For example,
            ' value "A" with parameter "B" gives "AB", and a Nothing parameter adds nothing.
            Dim sb As New Text.StringBuilder
            sb.Append(value)
            sb.Append(parameter)

            If imageSourceDictionary.ContainsKey(sb.ToString()) Then
                Return imageSourceDictionary(sb.ToString())
            End If

            ' value must be the name of a public field of SHSTOCKICONID. For an unknown name
            ' GetField returns Nothing and GetValue then throws, outside the Try below.
            Dim shstockId As RalroRixUtil.Util.NativeMethods.SHSTOCKICONID = _
                DirectCast(GetType(RalroRixUtil.Util.NativeMethods.SHSTOCKICONID).GetField(value.ToString()).GetValue(Nothing), RalroRixUtil.Util.NativeMethods.SHSTOCKICONID)
            Dim typeOfSHGSI As Type = GetType(RalroRixUtil.Util.NativeMethods.SHGSI)

            ' Without a parameter the flags stay 0. Otherwise parameter names a field of SHGSI,
            ' read the same way; DirectCast requires it to be a String or Nothing.
            Dim shgsi As RalroRixUtil.Util.NativeMethods.SHGSI = 0
            If Not String.IsNullOrEmpty(DirectCast(parameter, String)) Then
                shgsi = DirectCast(typeOfSHGSI.GetField(parameter.ToString()).GetValue(Nothing), RalroRixUtil.Util.NativeMethods.SHGSI)
            End If

            ' Only ApplicationException is caught. In that case Nothing is returned and nothing is
            ' cached, so the next conversion with the same key tries again; other exceptions
            ' propagate to the caller.
            Try
                Dim imageSource As System.Windows.Media.ImageSource = _
                RalroRixUtil.Util.NativeMethods.GetImageSource(
                RalroRixUtil.Util.NativeMethods.GetSystemIcon(
                    shstockId, shgsi).ToBitmap())
                ' The entry is added only after the icon has been loaded and converted
                ' successfully.
                imageSourceDictionary.Add(sb.ToString(), imageSource)
                Return imageSource
            Catch ex As ApplicationException
                ' エラーの場合は、Nothingを返却するようにする
                Return Nothing
            End Try

        End Function

        ''' <summary>
        ''' コンバーター戻し処理
        ''' </summary>
        ''' <param name="value">バインド元の値</param>
        ''' <param name="targetType"></param>
        ''' <param name="parameter"></param>
        ''' <param name="culture"></param>
        ''' <returns>変換されたデータ</returns>
        ''' <remarks></remarks>
        Public Function ConvertBack(ByVal value As Object,
            ByVal targetType As System.Type,
            ByVal parameter As Object,
            ByVal culture As System.Globalization.CultureInfo) _
            As Object _
            Implements System.Windows.Data.IValueConverter.ConvertBack
            ' Unlike the other converters here, converting back yields an empty string instead of
            ' throwing.
            Return String.Empty
        End Function

    End Class

    ''' <summary>
    ''' コンバーター(有効無効を判定してグレーアウト処理を行う)
    ''' </summary>
    Public NotInheritable Class BoolToOpacityConverter
        Implements System.Windows.Data.IValueConverter

        ''' <summary>
        ''' コンバーター処理()
        ''' </summary>
        ''' <param name="value">オブジェクトの有効無効状態</param>
        ''' <param name="targetType"></param>
        ''' <param name="parameter">　</param>
        ''' <param name="culture"></param>
        ''' <returns>変換後の値</returns>
        ''' <remarks></remarks>
        Public Function Convert(ByVal value As Object,
            ByVal targetType As System.Type,
            ByVal parameter As Object,
            ByVal culture As System.Globalization.CultureInfo) _
            As Object _
            Implements System.Windows.Data.IValueConverter.Convert
            Dim isColor As Object

            ' DirectCast needs a boxed Boolean. True gives full opacity 1.0 and False dims the
            ' element to 0.3; both are returned as Double.
            If DirectCast(value, Boolean) Then
                isColor = 1.0
            Else
                isColor = 0.3
            End If

            Return isColor
        End Function

        ''' <summary>
        ''' コンバーター戻し処理
        ''' </summary>
        ''' <param name="value">バインド元の値</param>
        ''' <param name="targetType"></param>
        ''' <param name="parameter">　</param>
        ''' <param name="culture"></param>
        ''' <returns>変換されたコレクションデータ</returns>
        ''' <remarks></remarks>
        Public Function ConvertBack(ByVal value As Object,
            ByVal targetType As System.Type,
            ByVal parameter As Object,
            ByVal culture As System.Globalization.CultureInfo) _
            As Object _
            Implements System.Windows.Data.IValueConverter.ConvertBack
            Throw New System.NotSupportedException
        End Function
    End Class

    ''' <summary>
    ''' RalroRixSingle メインウィンドウ
    ''' </summary>
    Partial Public NotInheritable Class MainWindow
        Inherits System.Windows.Window

        Public Sub New()
            Me.InitializeComponent()
        End Sub

        ''' <summary>
        ''' Once shown, the main window opens the language selection over itself, with Cancel
        ''' offered.
        ''' </summary>
        Private Sub MainWindow_Loaded(sender As Object, e As System.Windows.RoutedEventArgs) Handles Me.Loaded
            ' ShowDialog blocks inside the Loaded handler until the language dialog closes.
            ' Setting the owner keeps the dialog above the main window.
            Dim view As LanguageSelectWindow = New LanguageSelectWindow()
            CType(view.DataContext, RalroRixSingle.ViewModel.LanguageSelectViewModel).SetInitializeData(True)
            view.Owner = Me
            view.ShowDialog()
        End Sub
    End Class

    ''' <summary>
    ''' コンバーター(サービス選択[ボタン]背景色取得)
    ''' </summary>
    Public NotInheritable Class SelectedBackColorConverter
        Implements System.Windows.Data.IValueConverter

        ''' <summary>
        ''' コンバーター処理(サービス選択[ボタン]背景色取得)
        ''' </summary>
        ''' <param name="value">アプリケーション設定_サービス選択</param>
        ''' <param name="targetType"></param>
        ''' <param name="parameter">色情報(RRGGBB)</param>
        ''' <param name="culture"></param>
        ''' <returns>背景色</returns>
        ''' <remarks></remarks>
        Public Function Convert(ByVal value As Object,
            ByVal targetType As System.Type,
            ByVal parameter As Object,
            ByVal culture As System.Globalization.CultureInfo) _
            As Object _
            Implements System.Windows.Data.IValueConverter.Convert
            ' parameter must be a string of at least six hex digits in the order RRGGBB; for
            ' example, "FF8000" parses to R 255, G 128, B 0. It is parsed even when not selected,
            ' so a shorter string makes Substring throw and non-hex text makes Convert.ToInt32
            ' throw.
            Dim isSelected As Boolean = CType(value, Boolean)
            Dim backColor As Object
            Dim rValue As String = CType(parameter, String).Substring(0, 2)
            Dim gValue As String = CType(parameter, String).Substring(2, 2)
            Dim bValue As String = CType(parameter, String).Substring(4, 2)

            Dim int16R As Int32 = System.Convert.ToInt32(rValue, 16)
            Dim int16G As Int32 = System.Convert.ToInt32(gValue, 16)
            Dim int16B As Int32 = System.Convert.ToInt32(bValue, 16)

            If isSelected Then
                ' A new brush is created on every selected conversion.
                backColor = New System.Windows.Media.SolidColorBrush(Windows.Media.Color.FromRgb(CByte(int16R), CByte(int16G), CByte(int16B)))
            Else
                ' When not selected, the brush comes from reflection: a property named Key, public
                ' or not, is looked up on the runtime type of the system resource key and read
                ' from ControlDarkBrushKey. The result is cast to SolidColorBrush.
                Dim myResourceKey As Windows.ResourceKey = Windows.SystemColors.ControlDarkBrushKey
                backColor = CType(Windows.SystemColors.InactiveSelectionHighlightBrushKey.GetType(). _
                    GetProperty("Key", System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Static). _
                    GetValue(myResourceKey), System.Windows.Media.SolidColorBrush)
            End If

            Return backColor
        End Function

        ''' <summary>
        ''' コンバーター戻し処理
        ''' </summary>
        ''' <param name="value">バインド元の値</param>
        ''' <param name="targetType"></param>
        ''' <param name="parameter"></param>
        ''' <param name="culture"></param>
        ''' <returns>変換されたコレクションデータ</returns>
        ''' <remarks></remarks>
        Public Function ConvertBack(ByVal value As Object,
            ByVal targetType As System.Type,
            ByVal parameter As Object,
            ByVal culture As System.Globalization.CultureInfo) _
            As Object _
            Implements System.Windows.Data.IValueConverter.ConvertBack
            Throw New System.NotSupportedException
        End Function
    End Class

    ''' <summary>
    ''' RalroRixSingle 予期せぬエラーダイアログビュー
    ''' </summary>
    Partial Public NotInheritable Class UnhandledErrorWindow
        Inherits System.Windows.Window

        Public Sub New()
            ' The view model is taken from DataContext, so InitializeComponent has to run before
            ' it is read.
            Me.InitializeComponent()

            ' The window carries out what its business logic asks for.
            Dim viewModel As RalroRixSingle.ViewModel.UnhandledErrorViewModel = CType(Me.DataContext, RalroRixSingle.ViewModel.UnhandledErrorViewModel)
            ' Gives the view model a reference to the window it belongs to.
            viewModel.WindowInstance = Me
            ' The business logic raises CloseWindowEvent from its Close method, and this window
            ' then closes itself.
            AddHandler viewModel.BusinessLogic.CloseWindowEvent, Sub(s, e) Me.Close()
            ' The event carries the TextBox passed to the business logic's CopyToClipBoard method,
            ' and that box's text is put on the clipboard.
            AddHandler viewModel.BusinessLogic.CopyToClipBoardEvent, Sub(s, e) System.Windows.Clipboard.SetText(e.TextBox.Text)
            ' Window events are forwarded to the view model's commands with no parameter.
            AddHandler Me.Loaded, Sub(s, e) viewModel.Loaded.Execute(Nothing)
            AddHandler Me.ContentRendered, Sub(s, e) viewModel.ContentRendered.Execute(Nothing)
        End Sub
    End Class

End Namespace
