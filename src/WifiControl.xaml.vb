' Shows the SSID of the current Wi‑Fi connection, refreshed every three seconds while the control
' is loaded. Loading writes Connected into StatusText and starts the timer, each tick replaces
' that text with GetConnectedSSID's result, and unloading stops the timer. GetConnectedSSID opens
' a Wlanapi client handle, lists the interfaces, and queries the current connection of the first
' one only. Marshal.PtrToStructure copies the returned native blocks into the private structures,
' and any failure yields Unknown Network.
Imports System.Runtime.InteropServices
Imports System.Windows.Threading

Public Class WifiControl

    ''' <summary>
    ''' Opcode passed to WlanQueryInterface; the buffer that call returns is read as a
    ''' WLAN_CONNECTION_ATTRIBUTES block.
    ''' </summary>
    Const wlan_intf_opcode_current_connection As Integer = 7

    ''' <summary>
    ''' Ticks arrive through the dispatcher of the thread that created the control, so the Tick
    ''' handler can set StatusText directly; the timer runs only between Loaded and Unloaded.
    ''' </summary>
    Private WithEvents refreshTimer As New DispatcherTimer With {.Interval = TimeSpan.FromSeconds(3)}

    <StructLayout(LayoutKind.Sequential)>
    Private Structure WLAN_INTERFACE_INFO_LIST
        Dim dwNumberOfItems As UInt32
        Dim dwIndex As UInt32
        ' WLAN_INTERFACE_INFO array follows
    End Structure

    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Unicode)>
    Private Structure WLAN_INTERFACE_INFO
        Dim InterfaceGuid As Guid
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=256)>
        Dim strInterfaceDescription As String
        Dim isState As Integer
    End Structure

    ''' <summary>
    ''' Only the SSID inside wlanAssociationAttributes is read, but the earlier fields must still be
    ''' declared so that its offset matches the native block.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Unicode)>
    Private Structure WLAN_CONNECTION_ATTRIBUTES
        Dim isState As Integer
        Dim wlanConnectionMode As Integer
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=256)>
        Dim strProfileName As String
        Dim wlanAssociationAttributes As WLAN_ASSOCIATION_ATTRIBUTES
        Dim wlanSecurityAttributes As WLAN_SECURITY_ATTRIBUTES
    End Structure

    <StructLayout(LayoutKind.Sequential)>
    Private Structure DOT11_SSID
        ''' <summary>
        ''' uSSIDLength gives how many of the 32 bytes in ucSSID hold the name; the remaining bytes
        ''' are not part of it.
        ''' </summary>
        Dim uSSIDLength As UInt32
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=32)>
        Dim ucSSID() As Byte
    End Structure

    <StructLayout(LayoutKind.Sequential)>
    Private Structure WLAN_ASSOCIATION_ATTRIBUTES
        Dim dot11Ssid As DOT11_SSID
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=6)>
        Dim dot11Bssid() As Byte
        Dim dot11BssType As Integer
        Dim dot11PhyType As Integer
        Dim uDot11PhyIndex As UInt32
        Dim wlanSignalQuality As UInt32
        Dim ulRxRate As UInt32
        Dim ulTxRate As UInt32
    End Structure

    <StructLayout(LayoutKind.Sequential)>
    Private Structure WLAN_SECURITY_ATTRIBUTES
        Dim bSecurityEnabled As Boolean
        Dim bOneXEnabled As Boolean
        Dim dot11AuthAlgorithm As Integer
        Dim dot11CipherAlgorithm As Integer
    End Structure

    Public Function GetConnectedSSID() As String
        Dim clientHandle As IntPtr = IntPtr.Zero
        Try
            Dim negotiatedVersion As UInteger = 0

            ' Requests client version 2; the negotiated version comes back but is not used
            ' afterwards. Any nonzero return counts as failure.
            If WlanOpenHandle(2, IntPtr.Zero, negotiatedVersion, clientHandle) <> 0 Then
                Return "Unknown Network"
            End If

            Dim ppInterfaceList As IntPtr = IntPtr.Zero

            If WlanEnumInterfaces(clientHandle, IntPtr.Zero, ppInterfaceList) <> 0 Then
                Return "Unknown Network"
            End If

            Dim interfaceList = Marshal.PtrToStructure(Of WLAN_INTERFACE_INFO_LIST)(ppInterfaceList)

            If interfaceList.dwNumberOfItems = 0 Then
                WlanFreeMemory(ppInterfaceList)
                Return "Unknown Network"
            End If

            ' The header is two UInt32 fields, 8 bytes, so the first entry starts at
            ' ppInterfaceList + 8; later entries are never read.
            Dim pInterfaceInfo As IntPtr = IntPtr.Add(ppInterfaceList, Marshal.SizeOf(GetType(WLAN_INTERFACE_INFO_LIST)))
            Dim firstInterface = Marshal.PtrToStructure(Of WLAN_INTERFACE_INFO)(pInterfaceInfo)

            Dim dataSize As Integer = 0
            Dim pData As IntPtr = IntPtr.Zero
            Dim wlanOpcodeValueType As Integer = 0

            ' On success, pData points to a buffer allocated by the WLAN API, which has to be
            ' released with WlanFreeMemory.
            If WlanQueryInterface(clientHandle, firstInterface.InterfaceGuid, wlan_intf_opcode_current_connection, IntPtr.Zero, dataSize, pData, wlanOpcodeValueType) <> 0 Then
                WlanFreeMemory(ppInterfaceList)
                Return "Unknown Network"
            End If

            Dim connAttrs = Marshal.PtrToStructure(Of WLAN_CONNECTION_ATTRIBUTES)(pData)
            Dim ssidLength As UInteger = connAttrs.wlanAssociationAttributes.dot11Ssid.uSSIDLength
            Dim ssidBytes = connAttrs.wlanAssociationAttributes.dot11Ssid.ucSSID
            ' Decodes only the bytes in use: with uSSIDLength 4 and the bytes for Home, the result
            ' is Home. Under ASCII, bytes above 127 become '?', and a length above 32 makes
            ' GetString throw, which ends in the Catch.
            Dim ssidStr As String = System.Text.Encoding.ASCII.GetString(ssidBytes, 0, CInt(ssidLength))

            ' Both buffers are freed only after PtrToStructure has copied their contents into
            ' managed values.
            WlanFreeMemory(ppInterfaceList)
            WlanFreeMemory(pData)

            If String.IsNullOrWhiteSpace(ssidStr) Then
                Return "Unknown Network"
            End If

            Return ssidStr
        Catch
            Return "Unknown Network"
        Finally
            ' An opened client handle is closed on every path, so none pile up between ticks.
            If clientHandle <> IntPtr.Zero Then WlanCloseHandle(clientHandle, IntPtr.Zero)
        End Try
    End Function

    Private Sub UserControl_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
        ' This placeholder stays until the first tick, three seconds later, replaces it with the
        ' SSID or Unknown Network.
        StatusText.Text = "Connected"
        refreshTimer.Start()

    End Sub


    Private Sub UserControl_Unloaded(sender As Object, e As RoutedEventArgs) Handles Me.Unloaded
        refreshTimer.Stop()
    End Sub

    Private Sub refreshTimer_Tick(sender As Object, e As EventArgs) Handles refreshTimer.Tick
        StatusText.Text = GetConnectedSSID()
    End Sub

    ' --- P/Invoke declarations ---
    <DllImport("Wlanapi.dll")>
    Private Shared Function WlanOpenHandle(dwClientVersion As UInteger, pReserved As IntPtr, ByRef pdwNegotiatedVersion As UInteger, ByRef phClientHandle As IntPtr) As Integer
    End Function

    <DllImport("Wlanapi.dll")>
    Private Shared Function WlanCloseHandle(hClientHandle As IntPtr, pReserved As IntPtr) As Integer
    End Function

    <DllImport("Wlanapi.dll")>
    Private Shared Function WlanEnumInterfaces(hClientHandle As IntPtr, pReserved As IntPtr, ByRef ppInterfaceList As IntPtr) As Integer
    End Function

    <DllImport("Wlanapi.dll")>
    Private Shared Function WlanQueryInterface(hClientHandle As IntPtr, ByRef pInterfaceGuid As Guid, OpCode As Integer, pReserved As IntPtr, ByRef pdwDataSize As Integer, ByRef ppData As IntPtr, ByRef pWlanOpcodeValueType As Integer) As Integer
    End Function

    <DllImport("Wlanapi.dll")>
    Private Shared Function WlanFreeMemory(pMemory As IntPtr) As Integer
    End Function

End Class
