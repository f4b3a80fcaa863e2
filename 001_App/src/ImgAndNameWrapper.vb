' Defines small types for UI binding. They are an observable collection of archive entries, a
' holder whose value is a WPF dependency property that also raises PropertyChanged, and a plain
' model for a purchase window's texts, title and visibility.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Windows
Imports RalroRixUtil.Archiver.Extract.Entries

''' <summary>
''' 压缩包中条目类图片的集合
''' </summary>
Public NotInheritable Class EntryCollection
    Inherits ObservableCollection(Of AbstractEntry)
End Class

''' <summary>
''' 支持通知的字符串
''' </summary>
Public NotInheritable Class BindableValue
    Inherits DependencyObject
    Implements INotifyPropertyChanged

    Public Sub New()
        ' The property is typed Object, but it starts as an empty string rather than Nothing.
        Value = String.Empty
    End Sub
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    Public Shared ReadOnly ValueProperty As DependencyProperty = DependencyProperty.Register(NameOf(Value), GetType(Object), GetType(BindableValue))
    Public Property Value As Object
        Get
            Return GetValue(ValueProperty)
        End Get
        Set(newValue As Object)
            MyBase.SetValue(ValueProperty, newValue)
            ' This fires on every set through Value, even when the value is unchanged. Calls to
            ' SetValue that bypass this property raise no PropertyChanged.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(NameOf(Value)))
        End Set
    End Property
End Class

''' <summary>
''' 购买信息
''' </summary>
Public NotInheritable Class PurchaseWindowModel

    Public Property CMText As String

    Public Property PurchaseIsVisibled As Visibility

    Public Property CloseText As String

    Public Property WindowTitle As String
End Class
