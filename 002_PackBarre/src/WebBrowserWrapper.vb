' Extends the Windows Forms WebBrowser so a host can observe and cancel the native BeforeNavigate2
' and NewWindow3 browser events. When the control creates its sink, ExtendedWebBrowser connects a
' WebBrowserEventSink to the ActiveX instance's DWebBrowserEvents2 connection point. The browser
' calls the sink by dispatch id, and the sink converts the COM arguments and hands them to its
' parent. The parent raises a managed event with cancelable arguments and copies the handlers'
' Cancel value back through ByRef parameters. DetachSink breaks the connection.
Imports System.Runtime.InteropServices

Partial Friend Module WebBrowserWrapper

    ''' <summary>
    ''' The Guid and IDispatch interface type must match the browser's event dispinterface, because
    ''' the connection point is found by this interface type.
    ''' </summary>
    <ComImport(), System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch), System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden), System.Runtime.InteropServices.Guid("34A715A0-6587-11D0-924A-0020AFC7AC4D")> _
    Public Interface DWebBrowserEvents2

        ''' <summary>
        ''' Calls arrive by dispatch id, so the id (not the method name or its position) decides
        ''' which browser event lands here.
        ''' </summary>
        <System.Runtime.InteropServices.DispId(250)> _
    Sub BeforeNavigate2(<[In](), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)> ByVal pDisp As Object, <[In](), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)> ByRef URL As String, <[In]()> ByRef flags As Object, <[In](), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)> ByRef targetFrameName As String, <[In]()> ByRef postdata As Object, <[In](), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)> _
    ByRef headers As String, <[In](), System.Runtime.InteropServices.Out()> ByRef cancel As Boolean)

        ''' <summary>
        ''' The COM parameter order puts cancel second, which differs from the order
        ''' NewWindowEventArgs uses.
        ''' </summary>
        <System.Runtime.InteropServices.DispId(273)> _
    Sub NewWindow3(<[In](), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)> ByVal pDisp As Object, <[In](), System.Runtime.InteropServices.Out()> ByRef cancel As Boolean, <[In]()> ByRef Flags As Object, <[In](), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)> ByRef UrlContext As String, <[In](), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)> _
     ByRef Url As String)

    End Interface

    ''' <summary>
    ''' StandardOleMarshalObject makes COM use standard marshaling for this object rather than
    ''' calling it directly on whatever thread raised the event.
    ''' </summary>
    Public NotInheritable Class WebBrowserEventSink
        Inherits System.Runtime.InteropServices.StandardOleMarshalObject
        Implements DWebBrowserEvents2

        ''' <summary>
        ''' The control whose events this sink forwards. It is set once in the constructor.
        ''' </summary>
        Dim parent As ExtendedWebBrowser

        Public Sub New(ByVal parent As ExtendedWebBrowser)
            MyBase.New()
            Me.parent = parent
        End Sub

        Public Sub BeforeNavigate2(ByVal pDisp As Object, ByRef URL As String, ByRef flags As Object, ByRef targetFrameName As String, ByRef postdata As Object, ByRef headers As String, ByRef cancel As Boolean) Implements DWebBrowserEvents2.BeforeNavigate2

            ' Postdata arrives as Object and is cast to a byte array. Cancel is passed ByRef, so
            ' the parent's answer flows back into the Out parameter the browser reads.
            Me.parent.OnBeforeNavigate2(URL, targetFrameName, CType(postdata, Byte()), headers, cancel)

        End Sub

        Public Sub NewWindow3(ByVal pDisp As Object, ByRef cancel As Boolean, ByRef Flags As Object, ByRef UrlContext As String, ByRef Url As String) Implements DWebBrowserEvents2.NewWindow3

            ' Flags arrives boxed, so it is converted to Integer first and then to the
            ' NewWindowFlags enum.
            Me.parent.OnNewWindow3(Url, cancel, CType(CInt(Flags), NewWindowFlags), UrlContext)

        End Sub

    End Class

    Public NotInheritable Class ExtendedWebBrowser
        Inherits WebBrowser

        ''' <summary>
        ''' This cookie holds the live connection-point link. While it is non-null, the sink is
        ''' still registered with the browser.
        ''' </summary>
        Dim axRef As System.Windows.Forms.AxHost.ConnectionPointCookie
        Dim wbEvents As WebBrowserEventSink

        ''' <summary>
        ''' The base sink is created first so the ActiveX instance is available when the connection
        ''' point is attached to it.
        ''' </summary>
        Protected Overrides Sub CreateSink()

            MyBase.CreateSink()
            Me.wbEvents = New WebBrowserEventSink(Me)
            Me.axRef = New System.Windows.Forms.AxHost.ConnectionPointCookie(Me.ActiveXInstance, _
                Me.wbEvents, GetType(DWebBrowserEvents2))

        End Sub

        ''' <summary>
        ''' The connection is broken before the base detaches. The null check prevents a second
        ''' Disconnect if DetachSink runs twice.
        ''' </summary>
        Protected Overrides Sub DetachSink()

            If Not Me.axRef Is Nothing Then
                Me.axRef.Disconnect()
                Me.axRef = Nothing
            End If
            MyBase.DetachSink()

        End Sub

        Public Delegate Sub BeforeNavigateHandler(ByVal sender As Object, ByVal e As BeforeNavigateEventArgs)
        Public Delegate Sub NewWindowHandler(ByVal sender As Object, ByVal e As NewWindowEventArgs)

        Public Event BeforeNavigate2 As BeforeNavigateHandler
        Public Event NewWindow3 As NewWindowHandler

        Public Overloads Sub OnBeforeNavigate2(ByVal url As String, ByVal targetFrameName As String, ByVal PostData As Byte(), ByVal Headers As String, ByRef Cancel As Boolean)
            Dim e As New BeforeNavigateEventArgs(url, targetFrameName, PostData, Headers)
            RaiseEvent BeforeNavigate2(Me, e)
            ' CancelEventArgs starts with Cancel False, so navigation continues unless some
            ' handler sets it to True.
            Cancel = e.Cancel
        End Sub

        Public Overloads Sub OnNewWindow3(ByVal Url As String, ByRef Cancel As Boolean, ByVal Flags As NewWindowFlags, ByVal UrlContext As String)
            Dim e As New NewWindowEventArgs(Url, UrlContext, Flags)
            RaiseEvent NewWindow3(Me, e)
            ' Each handler sees the same args object, so the value left by the last handler that
            ' set Cancel wins.
            Cancel = e.Cancel
        End Sub

    End Class

    Public NotInheritable Class BeforeNavigateEventArgs
        Inherits System.ComponentModel.CancelEventArgs

        Private urlValue As String
        Private targetFrameNameValue As String
        Private postDataValue As Byte()
        Private headersValue As String

        ''' <summary>
        ''' The values are stored as given, and null post data stays null.
        ''' </summary>
        Public Sub New(ByVal URL As String, ByVal targetFrameName As String, _
            ByVal postData As Byte(), ByVal headers As String)
            urlValue = URL
            targetFrameNameValue = targetFrameName
            postDataValue = postData
            headersValue = headers
        End Sub

    End Class

    Public NotInheritable Class NewWindowEventArgs
        Inherits System.ComponentModel.CancelEventArgs

        Private UrlValue As String
        Private UrlContextValue As String
        Private Flags As NewWindowFlags

        ''' <summary>
        ''' The Flags field on the left shadows the parameter name, so Me is needed to reach the
        ''' field.
        ''' </summary>
        Public Sub New(ByVal Url As String, ByVal UrlContext As String, ByVal Flags As NewWindowFlags)
            Me.UrlValue = Url
            Me.UrlContextValue = UrlContext
            Me.Flags = Flags
        End Sub

    End Class

End Module
