' Static entry points for finding WIA devices. Each method creates its own WIA DeviceManager or
' CommonDialog COM object through CreateObject, then either walks the DeviceInfos collection or
' shows the selection dialog. A chosen entry becomes a Device through Device.CreateDevice. No
' state is kept between calls, so each call sees the devices present at that moment.
Namespace Devices.WIA
    Public NotInheritable Class DeviceManager
        ''' <summary>
        ''' Private so the class is used only through its shared members.
        ''' </summary>
        Private Sub New()
        End Sub

        Friend Const wiaFormatBMP As String = "{B96B3CAB-0728-11D3-9D7B-0000F81EF32E} "
        Friend Const wiaFormatPNG As String = "{B96B3CAF-0728-11D3-9D7B-0000F81EF32E} "
        Friend Const wiaFormatGIF As String = "{B96B3CB0-0728-11D3-9D7B-0000F81EF32E} "
        Friend Const wiaFormatJPEG As String = "{B96B3CAE-0728-11D3-9D7B-0000F81EF32E} "
        Friend Const wiaFormatTIFF As String = "{B96B3CB1-0728-11D3-9D7B-0000F81EF32E} "

        Public Shared Function DeviceCount(Type As DeviceTypes) As Integer
            Dim DevMng As Object = CreateObject("wia.DeviceManager")
            Dim I As Integer = 0
            For Each DevInf As Object In DevMng.DeviceInfos
                ' Counts only entries whose type equals the requested one.
                If Not DevInf.Type <> Type Then
                    I += 1
                End If
            Next
            Return I
        End Function
        Public Shared Function DeviceCount() As Integer
            Dim DevMng As Object = CreateObject("wia.DeviceManager")
            Dim I As Integer = 0
            For Each DevInf As Object In DevMng.DeviceInfos
                I += 1
            Next
            Return I
        End Function

        Public Shared Function ShowSelectDevice(Type As DeviceTypes, Always As Boolean) As Device
            Dim CmnDlg As Object = CreateObject("WIA.CommonDialog")
            Dim Res As Object = CmnDlg.ShowSelectDevice(CInt(Type), Always)
            ' The dialog gives back Nothing when no device is chosen; choosing something other
            ' than a scanner makes CreateDevice throw.
            If Res Is Nothing Then Return Nothing
            Return Device.CreateDevice(Res)
        End Function

        Public Shared Function GetDevice(DeviceName As String) As Device
            Dim DevMng As Object = CreateObject("wia.DeviceManager")
            For Each DevInf As Object In DevMng.DeviceInfos
                ' Only the first entry whose Name matches is connected and returned; later entries
                ' with the same name are never reached.
                If Not DevInf.Properties("Name").Value <> DeviceName Then Return Device.CreateDevice(DevInf.Connect)
            Next
            ' No match, including an empty DeviceInfos collection, yields Nothing.
            Return Nothing
        End Function

        Public Shared Function GetDeviceNames(Type As DeviceTypes) As String()
            Dim RES As New List(Of String)
            Dim DevMng As Object = CreateObject("wia.DeviceManager")
            For Each DevInf As Object In DevMng.DeviceInfos
                ' Names follow the order of DeviceInfos, and duplicate names are kept.
                If Not DevInf.Type <> Type Then
                    RES.Add(DevInf.Properties("Name").Value)
                End If
            Next
            Return RES.ToArray
        End Function

        Public Shared Function GetDeviceNames() As String()
            Dim RES As New List(Of String)
            Dim DevMng As Object = CreateObject("wia.DeviceManager")
            For Each DevInf As Object In DevMng.DeviceInfos
                RES.Add(DevInf.Properties("Name").Value)
            Next
            Return RES.ToArray
        End Function
    End Class
End Namespace
