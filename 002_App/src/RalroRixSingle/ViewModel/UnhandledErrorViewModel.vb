' Holds the state behind a window that shows an unhandled exception: the caller passes the
' exception to SetInitializeData, which turns it into text stored in TraceValue for binding.
' TraceValue lives in a dependency property and also raises a property-changed notification, so
' both binding styles see updates. The business logic object is created on first request and
' reused, and the four commands are built once in the constructor.
Imports System.ComponentModel
Imports System.Windows
Imports System.Windows.Input

Imports RalroRixUtil.BusinessLogic
Imports RalroRixUtil.ViewModel

Namespace RalroRixSingle.ViewModel
    Public Class UnhandledErrorViewModel
        Inherits AbstractViewModel

#Region "フィールド"

        'ビジネスロジック
        Private businessLogic_ As UnhandledErrorBusinessLogic

        ''' <summary>
        ''' Registered with default metadata, so the value is Nothing until SetInitializeData runs.
        ''' </summary>
        Public Shared ReadOnly TraceValueProperty As DependencyProperty = DependencyProperty.Register(NameOf(TraceValue), GetType(String), GetType(UnhandledErrorViewModel), New FrameworkPropertyMetadata())

#End Region

#Region "プロパティ"

        Public Overrides ReadOnly Property BusinessLogic As AbstractBusinessLogic
            Get
                ' The first read builds the logic with this view model as its owner, and later
                ' reads return that same instance.
                If businessLogic_ Is Nothing Then
                    businessLogic_ = New UnhandledErrorBusinessLogic(Me)
                End If
                Return businessLogic_
            End Get
        End Property

        Public Property TraceValue As String
            Get
                Return CStr(GetValue(TraceValueProperty))
            End Get
            Set(value As String)
                ' SetValue keeps dependency-property bindings current, and the event that follows
                ' reaches listeners that use INotifyPropertyChanged.
                SetValue(TraceValueProperty, value)
                'INotifyPropertyChanged を実装している場合は書く
                CallRaiseEvent(New PropertyChangedEventArgs(NameOf(TraceValue)))
            End Set
        End Property

        Public Property Loaded As ICommand
            Get
                Return m_Loaded
            End Get
            Set
                m_Loaded = Value
            End Set
        End Property
        Private m_Loaded As ICommand


        Public Property Close As ICommand
            Get
                Return m_Close
            End Get
            Set
                m_Close = Value
            End Set
        End Property
        Private m_Close As ICommand


        Public Property CopyToClipBoard As ICommand
            Get
                Return m_CopyToClipBoard
            End Get
            Set
                m_CopyToClipBoard = Value
            End Set
        End Property
        Private m_CopyToClipBoard As ICommand

        Public Property ContentRendered As ICommand
            Get
                Return m_ContentRendered
            End Get
            Set
                m_ContentRendered = Value
            End Set
        End Property
        Private m_ContentRendered As ICommand

#End Region

#Region "関数"

        ''' <summary>
        ''' ModelからViewModelにオブジェクトをセットする
        ''' </summary>
        ''' <param name="data">オブジェクト</param>
        Public Overrides Sub SetInitializeData(data As Object)

            ' This is an implicit conversion from Object, so data must be an Exception or Nothing,
            ' and any other type throws InvalidCastException here.
            Dim ex As Exception = data

            ' ToString gives the type, message, inner exceptions and stack trace in one string,
            ' and a Nothing argument fails here with NullReferenceException.
            TraceValue = ex.ToString()

        End Sub

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub New()
            ' Each command's predicate returns True, so the bound control stays enabled.
            Loaded = New GenericCommand(Sub()
                                        End Sub, Function(o As Object) True, Me)

            Close = New GenericCommand(Sub()
                                       End Sub, Function(o As Object) True, Me)

            CopyToClipBoard = New GenericCommand(Sub()
                                        End Sub, Function(o As Object) True, Me)

            ContentRendered = New GenericCommand(Sub()
                                        End Sub, Function(o As Object) True, Me)
        End Sub

#End Region

    End Class
End Namespace
