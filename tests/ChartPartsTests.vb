Imports System.Collections.Generic
Imports System.Runtime.InteropServices
Imports System.Windows.Forms
Imports MSChart20Lib
Imports DBNamespaceLib
Imports Xunit

''' <summary>
''' The chart host as the chart window holds it: made on a form under Mono, joined to the chart
''' control's stand-in.
''' </summary>
Public Class AxMSChartTests
    <Fact>
    Public Sub ChartOnAFormKeepsWhatIsSetOnIt()
        Dim vData(,) As Object = {{"Rent", 500.0}, {"Fuel", 45.0}}
        Using frm As New Form
            Dim chart As New AxMSChart20Lib.AxMSChart
            chart.Dock = DockStyle.Fill
            frm.Controls.Add(chart)
            ' Set before the form shows, as clsChart does.
            chart.chartType = VtChChartType.VtChChartType3dLine
            chart.TitleText = "Description Analysis"
            chart.ChartData = vData
            chart.Plot.Axis(VtChAxisId.VtChAxisIdX).AxisTitle.Text = "Descriptions"
            chart.Plot.Axis(VtChAxisId.VtChAxisIdY).AxisTitle.Text = "Amount ($)"
            frm.Show()
            Application.DoEvents()

            Assert.Equal(VtChChartType.VtChChartType3dLine, chart.chartType)
            Assert.Equal("Description Analysis", chart.TitleText)
            Assert.Same(vData, chart.ChartData)
            Assert.Equal("Descriptions", chart.Plot.Axis(VtChAxisId.VtChAxisIdX).AxisTitle.Text)
            Assert.Equal("Amount ($)", chart.Plot.Axis(VtChAxisId.VtChAxisIdY).AxisTitle.Text)
        End Using
    End Sub

    ''' <summary>
    ''' Mono's AxHost handles neither focus nor mnemonics: the chart takes no focus, and an Alt+key
    ''' on its form passes it by.
    ''' </summary>
    <Fact>
    Public Sub ChartTakesNoFocusAndAltKeysPassIt()
        Using frm As New Form
            Dim chart As New AxMSChart20Lib.AxMSChart
            frm.Controls.Add(chart)
            frm.Show()
            Application.DoEvents()

            Assert.False(frm.SelectNextControl(Nothing, True, True, True, True))
            Dim altF As Message = Message.Create(frm.Handle, &H106, New IntPtr(AscW("f"c)), IntPtr.Zero) ' WM_SYSCHAR
            Assert.False(frm.PreProcessMessage(altF))
        End Using
    End Sub
End Class

''' <summary>
''' A sink helper carries one handler; the server calls every notification on every sink, and
''' each helper passes on only its own.
''' </summary>
Public Class SinkHelperTests
    Private m_sSeen As String = ""

    Private Sub onChartSelected(ByRef MouseFlags As Short, ByRef Cancel As Short)
        m_sSeen &= "selected " & MouseFlags & ";"
        Cancel = 1
    End Sub

    Private Sub onClick()
        m_sSeen &= "click;"
    End Sub

    Private Sub onRenamed(ByVal obj As Object, ByVal Name As String)
        m_sSeen &= obj & " renamed " & Name & ";"
    End Sub

    Private Sub onAdded(ByVal obj As Object)
        m_sSeen &= obj & " added;"
    End Sub

    <Fact>
    Public Sub ChartSinkPassesItsNotificationAndDropsOthers()
        Dim nFlags As Short = 4
        Dim nCancel As Short = 7
        Dim selectedSink As _DMSChartEvents = New _DMSChartEvents_SinkHelper With {.m_ChartSelectedDelegate = AddressOf onChartSelected}
        Dim clickSink As _DMSChartEvents = New _DMSChartEvents_SinkHelper With {.m_ClickDelegate = AddressOf onClick}

        selectedSink.ChartSelected(nFlags, nCancel)
        Assert.Equal(1S, nCancel)
        nCancel = 7
        ' No handler for the selection here: it goes ahead (Cancel 0).
        clickSink.ChartSelected(nFlags, nCancel)
        Assert.Equal(0S, nCancel)
        selectedSink.Click()
        clickSink.Click()
        Assert.Equal("selected 4;click;", m_sSeen)
    End Sub

    <Fact>
    Public Sub CatalogSinkPassesItsNotificationAndDropsOthers()
        Dim renamedSink As IDBNamespaceEvents = New IDBNamespaceEvents_SinkHelper With {.m_OnObjectRenamedDelegate = AddressOf onRenamed}
        Dim addedSink As IDBNamespaceEvents = New IDBNamespaceEvents_SinkHelper With {.m_OnObjectAddedDelegate = AddressOf onAdded}

        For Each sink As IDBNamespaceEvents In {renamedSink, addedSink}
            sink.OnObjectRenamed("Accounts", "Accounts2")
            sink.OnObjectAdded("Payees")
            sink.BeginNotificationProcess()
        Next
        Assert.Equal("Accounts renamed Accounts2;Payees added;", m_sSeen)
    End Sub
End Class

''' <summary>
''' The event providers advise a sink on the server's connection point for each handler added
''' and unadvise it when the handler is removed.
''' </summary>
Public Class EventProviderTests
    ''' <summary>
    ''' Plays the COM server: a connection point container with its one connection point, which
    ''' keeps the sinks advised on it by cookie.
    ''' </summary>
    Private Class Server
        Implements UCOMIConnectionPointContainer, UCOMIConnectionPoint

        Public Iid As Guid
        Public ReadOnly Sinks As New Dictionary(Of Integer, Object)
        Private m_nCookie As Integer

        Public Sub FindConnectionPoint(ByRef riid As Guid, ByRef ppCP As UCOMIConnectionPoint) Implements UCOMIConnectionPointContainer.FindConnectionPoint
            Iid = riid
            ppCP = Me
        End Sub

        Public Sub Advise(ByVal pUnkSink As Object, ByRef pdwCookie As Integer) Implements UCOMIConnectionPoint.Advise
            m_nCookie += 1
            pdwCookie = m_nCookie
            Sinks.Add(pdwCookie, pUnkSink)
        End Sub

        Public Sub Unadvise(ByVal dwCookie As Integer) Implements UCOMIConnectionPoint.Unadvise
            If Not Sinks.Remove(dwCookie) Then Throw New COMException("No such connection", &H80040200)
        End Sub

        Public Sub EnumConnectionPoints(ByRef ppEnum As UCOMIEnumConnectionPoints) Implements UCOMIConnectionPointContainer.EnumConnectionPoints
            Throw New NotSupportedException
        End Sub

        Public Sub GetConnectionInterface(ByRef pIID As Guid) Implements UCOMIConnectionPoint.GetConnectionInterface
            Throw New NotSupportedException
        End Sub

        Public Sub GetConnectionPointContainer(ByRef ppCPC As UCOMIConnectionPointContainer) Implements UCOMIConnectionPoint.GetConnectionPointContainer
            Throw New NotSupportedException
        End Sub

        Public Sub EnumConnections(ByRef ppEnum As UCOMIEnumConnections) Implements UCOMIConnectionPoint.EnumConnections
            Throw New NotSupportedException
        End Sub
    End Class

    Private m_sSeen As String = ""

    Private Sub onClick()
        m_sSeen &= "click;"
    End Sub

    Private Sub onDblClick()
        m_sSeen &= "dblclick;"
    End Sub

    Private Sub onAdded(ByVal obj As Object)
        m_sSeen &= obj & " added;"
    End Sub

    Private Sub onRemoved(ByVal obj As Object)
        m_sSeen &= obj & " removed;"
    End Sub

    <Fact>
    Public Sub ChartProviderAdvisesAndUnadvisesHandlers()
        Dim server As New Server
        Dim events As _DMSChartEvents_Event = New _DMSChartEvents_EventProvider(server)
        ' A handler removed before any was added (no sink list yet) leaves nothing to do
        RemoveHandler events.Click, AddressOf onClick

        AddHandler events.Click, AddressOf onClick
        AddHandler events.DblClick, AddressOf onDblClick
        Assert.Equal(GetType(_DMSChartEvents).GUID, server.Iid)
        Assert.Equal(2, server.Sinks.Count)

        RemoveHandler events.Click, AddressOf onClick
        Assert.Equal(1, server.Sinks.Count)
        For Each sink As _DMSChartEvents In server.Sinks.Values
            sink.Click()
            sink.DblClick()
        Next
        Assert.Equal("dblclick;", m_sSeen)
    End Sub

    <Fact>
    Public Sub ChartProviderDisposeUnadvisesEverySink()
        Dim server As New Server
        Dim events As _DMSChartEvents_Event = New _DMSChartEvents_EventProvider(server)
        AddHandler events.Click, AddressOf onClick
        AddHandler events.DblClick, AddressOf onDblClick
        CType(events, IDisposable).Dispose()
        Assert.Empty(server.Sinks)
    End Sub

    <Fact>
    Public Sub CatalogProviderAdvisesAndUnadvisesHandlers()
        Dim server As New Server
        Dim events As IDBNamespaceEvents_Event = New IDBNamespaceEvents_EventProvider(server)
        ' A handler removed before any was added (no sink list yet) leaves nothing to do
        RemoveHandler events.OnObjectAdded, AddressOf onAdded

        AddHandler events.OnObjectAdded, AddressOf onAdded
        AddHandler events.OnObjectRemoved, AddressOf onRemoved
        Assert.Equal(GetType(IDBNamespaceEvents).GUID, server.Iid)
        Assert.Equal(2, server.Sinks.Count)

        RemoveHandler events.OnObjectAdded, AddressOf onAdded
        Assert.Equal(1, server.Sinks.Count)
        For Each sink As IDBNamespaceEvents In server.Sinks.Values
            sink.OnObjectAdded("Payees")
            sink.OnObjectRemoved("Payees")
        Next
        Assert.Equal("Payees removed;", m_sSeen)
    End Sub

    <Fact>
    Public Sub CatalogProviderDisposeUnadvisesEverySink()
        Dim server As New Server
        Dim events As IDBNamespaceEvents_Event = New IDBNamespaceEvents_EventProvider(server)
        AddHandler events.OnObjectAdded, AddressOf onAdded
        AddHandler events.OnObjectRemoved, AddressOf onRemoved
        CType(events, IDisposable).Dispose()
        Assert.Empty(server.Sinks)
    End Sub
End Class
