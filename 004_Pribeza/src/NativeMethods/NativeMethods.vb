Imports System.Runtime.InteropServices

Namespace NativeMethods
    ''' <summary>
    ''' Declaraciones de la API de Windows (user32, shell32, kernel32, msvcrt) y de sus
    ''' estructuras, mensajes y constantes que usan los controles y utilidades de la librería.
    ''' Es una clase y no un módulo para que sus tipos (POINT, RECT...) no oculten a los de
    ''' System.Drawing en los archivos que importan el espacio de nombres.
    ''' </summary>
    Public NotInheritable Class NativeMethods
        ''' <summary>
        ''' The private constructor leaves only shared members, so no instance is ever created.
        ''' </summary>
        Private Sub New()
        End Sub

#Region "Estructuras"
        ''' <summary>
        ''' Same layout as the Win32 POINT. WindowFromPoint takes it by value, and ToNativePoint
        ''' builds it from a System.Drawing.Point.
        ''' </summary>
        <StructLayout(LayoutKind.Sequential)>
        Public Structure POINT
            Public X As Integer
            Public Y As Integer
        End Structure

        ''' <summary>
        ''' Holds edges, not a size: the width is right - left. GetWindowRect fills it, and
        ''' FORMATRANGE embeds two of them inline.
        ''' </summary>
        <StructLayout(LayoutKind.Sequential)>
        Public Structure RECT
            Public left As Integer
            Public top As Integer
            Public right As Integer
            Public bottom As Integer
        End Structure

        <StructLayout(LayoutKind.Sequential)>
        Public Structure LVITEMINDEX
            Public iItem As Integer
            Public iGroup As Integer
        End Structure

        ''' <summary>
        ''' The handle and id fields are IntPtr so they have pointer size in both 32-bit and 64-bit
        ''' processes. NMLISTVIEW starts with this header, so a pointer to one can also be read as
        ''' NMHDR.
        ''' </summary>
        <StructLayout(LayoutKind.Sequential)>
        Public Structure NMHDR
            Public hwndFrom As IntPtr
            Public idFrom As IntPtr
            Public code As Integer
        End Structure

        <StructLayout(LayoutKind.Sequential)>
        Public Structure NMLISTVIEW
            Public hdr As NMHDR
            Public iItem As Integer
            Public iSubItem As Integer
            Public uNewState As Integer
            Public uOldState As Integer
            Public uChanged As Integer
            Public ptAction As POINT
            Public lParam As IntPtr
        End Structure

        ''' <summary>
        ''' The hit point is stored as two separate Integers instead of a POINT; the layout is the
        ''' same. The caller sets pt_x and pt_y, and LVM_HITTEST, sent through the ByRef overload,
        ''' fills flags, iItem, iSubItem and iGroup.
        ''' </summary>
        <StructLayout(LayoutKind.Sequential)>
        Public Structure LVHITTESTINFO
            Public pt_x As Integer
            Public pt_y As Integer
            Public flags As Integer
            Public iItem As Integer
            Public iSubItem As Integer
            Public iGroup As Integer
        End Structure

        ''' <summary>
        ''' SetItemState fills only stateMask and state. The other fields stay zero, which the
        ''' control ignores for LVM_SETITEMSTATE.
        ''' </summary>
        <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Unicode)>
        Public Structure LVITEM
            Public mask As Integer
            Public iItem As Integer
            Public iSubItem As Integer
            Public state As Integer
            Public stateMask As Integer
            Public pszText As String
            Public cchTextMax As Integer
            Public iImage As Integer
            Public lParam As IntPtr
            Public iIndent As Integer
        End Structure

        ''' <summary>
        ''' LVGROUP con los campos hasta uAlign, para cambiar estado o pie de un grupo.
        ''' </summary>
        <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Unicode)>
        Public Structure LVGROUP
            ''' <summary>
            ''' The caller sets cbSize to Marshal.SizeOf of this structure, and mask selects which
            ''' of the following fields the control reads or writes.
            ''' </summary>
            Public cbSize As Integer
            Public mask As Integer
            ''' <summary>
            ''' Marshalled as a pointer to a UTF-16 string, so the control reads the text from
            ''' unmanaged memory that lives only for the call.
            ''' </summary>
            <MarshalAs(UnmanagedType.LPWStr)> Public pszHeader As String
            Public cchHeader As Integer
            <MarshalAs(UnmanagedType.LPWStr)> Public pszFooter As String
            Public cchFooter As Integer
            Public iGroupId As Integer
            Public stateMask As Integer
            Public state As Integer
            Public uAlign As Integer
        End Structure

        ''' <summary>
        ''' LVGROUP completo (Windows Vista en adelante), con cItems para grupos de listas virtuales.
        ''' </summary>
        <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Unicode)>
        Public Structure LVGROUP2
            ''' <summary>
            ''' Here cbSize is Marshal.SizeOf(LVGROUP2), which tells the control that the extended
            ''' fields are present.
            ''' </summary>
            Public cbSize As Integer
            Public mask As Integer
            <MarshalAs(UnmanagedType.LPWStr)> Public pszHeader As String
            Public cchHeader As Integer
            <MarshalAs(UnmanagedType.LPWStr)> Public pszFooter As String
            Public cchFooter As Integer
            Public iGroupId As Integer
            Public stateMask As Integer
            Public state As Integer
            Public uAlign As Integer
            <MarshalAs(UnmanagedType.LPWStr)> Public pszSubtitle As String
            Public cchSubtitle As Integer
            <MarshalAs(UnmanagedType.LPWStr)> Public pszTask As String
            Public cchTask As Integer
            <MarshalAs(UnmanagedType.LPWStr)> Public pszDescriptionTop As String
            Public cchDescriptionTop As Integer
            <MarshalAs(UnmanagedType.LPWStr)> Public pszDescriptionBottom As String
            Public cchDescriptionBottom As Integer
            Public iTitleImage As Integer
            Public iExtendedImage As Integer
            Public iFirstItem As Integer
            ''' <summary>
            ''' Read only when mask includes GroupMask.Items; it sets the item count of a group in a
            ''' virtual list.
            ''' </summary>
            Public cItems As Integer
            <MarshalAs(UnmanagedType.LPWStr)> Public pszSubsetTitle As String
            Public cchSubsetTitle As Integer
        End Structure

        ''' <summary>
        ''' Sent with hdm_get_Item and hdm_set_Item through the ByRef overload. HeaderItemMask
        ''' chooses which fields count, and fmt takes HeaderItemFormat values.
        ''' </summary>
        <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Unicode)>
        Public Structure HDITEM
            Public mask As Integer
            Public cxy As Integer
            <MarshalAs(UnmanagedType.LPWStr)> Public pszText As String
            Public hbm As IntPtr
            Public cchTextMax As Integer
            Public fmt As Integer
            Public lParam As IntPtr
            Public iImage As Integer
            Public iOrder As Integer
            Public type As Integer
            Public pvFilter As IntPtr
            Public state As Integer
        End Structure

        <StructLayout(LayoutKind.Sequential)>
        Public Structure HDLAYOUT
            Public prc As IntPtr
            Public pwpos As IntPtr
        End Structure

        <StructLayout(LayoutKind.Sequential)>
        Public Structure CHARRANGE
            Public cpMin As Integer
            Public cpMax As Integer
        End Structure

        ''' <summary>
        ''' Both RECTs and the CHARRANGE are embedded by value, so the whole structure is one
        ''' contiguous block when passed by reference.
        ''' </summary>
        <StructLayout(LayoutKind.Sequential)>
        Public Structure FORMATRANGE
            Public hdc As IntPtr
            Public hdcTarget As IntPtr
            Public rc As RECT
            Public rcPage As RECT
            Public chrg As CHARRANGE
        End Structure

        ''' <summary>
        ''' Formato de párrafo del RichEdit (disposición de PARAFORMAT2, que incluye la numeración).
        ''' </summary>
        <StructLayout(LayoutKind.Sequential)>
        Public Structure PARAFORMAT
            ''' <summary>
            ''' Set cbSize to Marshal.SizeOf(PARAFORMAT) before sending, and put the wanted fields
            ''' in dwMask.
            ''' </summary>
            Public cbSize As Integer
            Public dwMask As UInteger
            Public wNumbering As Short
            Public wEffects As Short
            Public dxStartIndent As Integer
            Public dxRightIndent As Integer
            Public dxOffset As Integer
            Public wAlignment As Short
            Public cTabCount As Short
            ''' <summary>
            ''' Marshalled inline as 32 Integers. When the structure is marshalled, the array must
            ''' hold exactly 32 elements, or the marshaller rejects it.
            ''' </summary>
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=32)> Public rgxTabs As Integer()
            Public dySpaceBefore As Integer
            Public dySpaceAfter As Integer
            Public dyLineSpacing As Integer
            Public sStyle As Short
            ''' <summary>
            ''' These two single bytes and the Short fields around them must stay in this order and
            ''' size, or every later field shifts.
            ''' </summary>
            Public bLineSpacingRule As Byte
            Public bOutlineLevel As Byte
            Public wShadingWeight As Short
            Public wShadingStyle As Short
            Public wNumberingStart As Short
            Public wNumberingStyle As Short
            Public wNumberingTab As Short
            Public wBorderSpace As Short
            Public wBorderWidth As Short
            Public wBorders As Short
        End Structure

        ''' <summary>
        ''' CharSet.Auto gives Unicode on current Windows. The names are fixed inline buffers of 260
        ''' and 80 characters, so the cbFileInfo passed to SHGetFileInfo should be
        ''' Marshal.SizeOf(SHFILEINFO).
        ''' </summary>
        <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Auto)>
        Public Structure SHFILEINFO
            Public hIcon As IntPtr
            Public iIcon As Integer
            Public dwAttributes As Integer
            <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=260)> Public szDisplayName As String
            <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=80)> Public szTypeName As String
        End Structure

        <StructLayout(LayoutKind.Sequential)>
        Public Structure LASTINPUTINFO
            ''' <summary>
            ''' Set cbSize to Marshal.SizeOf(LASTINPUTINFO) before calling GetLastInputInfo. dwTime
            ''' is then the tick count of the last input.
            ''' </summary>
            Public cbSize As UInteger
            Public dwTime As UInteger
        End Structure

        ''' <summary>
        ''' Descriptor de archivo del formato de portapapeles "FileGroupDescriptor" (ANSI).
        ''' </summary>
        <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Ansi)>
        Public Structure FILEDESCRIPTOR
            ''' <summary>
            ''' An ANSI layout, so cFileName occupies 260 single-byte characters and the record has
            ''' a fixed size. Several descriptors can be read back to back.
            ''' </summary>
            Public dwFlags As Integer
            Public clsid As Guid
            Public sizelcx As Integer
            Public sizelcy As Integer
            Public pointlx As Integer
            Public pointly As Integer
            Public dwFileAttributes As Integer
            Public ftCreationTime As ComTypes.FILETIME
            Public ftLastAccessTime As ComTypes.FILETIME
            Public ftLastWriteTime As ComTypes.FILETIME
            ''' <summary>
            ''' The file size is split into two halves: size = High × 2^32 + Low, with Low taken as
            ''' unsigned. For example, High=1 and Low=0 is 4294967296.
            ''' </summary>
            Public nFileSizeHigh As Integer
            Public nFileSizeLow As Integer
            <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=260)> Public cFileName As String
        End Structure
#End Region

#Region "Mensajes y constantes"
        ''' <summary>
        ''' Mouse messages and list view messages share this enum. Each LVM_ value is an offset from
        ''' LVM_FIRST: LVM_INSERTGROUP is &amp;H1000+145, the same as GroupMessage.InsertGroup.
        ''' </summary>
        Public Enum ListViewMessage As Integer
            WM_LeftButtonDown = &H201
            WM_LeftButtonDoubleClick = &H203
            LVM_FIRST = &H1000
            LVM_HITTEST = LVM_FIRST + 18
            LVM_SETITEMSTATE = LVM_FIRST + 43
            LVM_GETHEADER = LVM_FIRST + 31
            LVM_INSERTGROUP = LVM_FIRST + 145
            LVM_ENABLEGROUPVIEW = LVM_FIRST + 157
            LVM_REMOVEALLGROUPS = LVM_FIRST + 160
            LVM_SETOWNERDATACALLBACK = LVM_FIRST + 187
        End Enum

        ''' <summary>
        ''' Used with LVGROUP or LVGROUP2 through the matching SendMessage overloads. The group is
        ''' named by the wParam argument.
        ''' </summary>
        Public Enum GroupMessage As Integer
            InsertGroup = &H1000 + 145
            SetGroupInfo = &H1000 + 147
            GetGroupInfo = &H1000 + 149
        End Enum

        ''' <summary>Campos válidos de un LVGROUP (LVGF_).</summary>
        <Flags()>
        Public Enum GroupMask As Integer
        ''' <summary>
        ''' Values are combined with Or into the mask of LVGROUP or LVGROUP2. Only the named fields
        ''' are read or written.
        ''' </summary>
        None = 0
            Header = 1
            Footer = 2
            State = 4
            Align = 8
            GroupId = &H10
            Items = &H4000
        End Enum

        ''' <summary>Estado de un elemento de la lista (LVIS_ y la imagen de estado de las casillas).</summary>
        <Flags()>
        Public Enum ListViewItemState As Integer
            ''' <summary>
            ''' Focused and Selected are plain state bits. Default and Checked are state image
            ''' indices 1 and 2 shifted left by 12 (1&lt;&lt;12 = &amp;H1000). Changing a check box
            ''' therefore needs a Mask that covers bits 12 to 15.
            ''' </summary>
            None = 0
            Focused = 1
            Selected = 2
            ''' <summary>Casilla sin marcar: imagen de estado 1.</summary>
            [Default] = &H1000
            ''' <summary>Casilla marcada: imagen de estado 2.</summary>
            Checked = &H2000
        End Enum

        Public Enum HeaderControlMessage As Integer
            ''' <summary>
            ''' Header messages are offsets from hdm_first, like the LVM_ values are from LVM_FIRST.
            ''' </summary>
            hdm_first = &H1200
            hdm_get_Item = hdm_first + 11
            hdm_set_Item = hdm_first + 12
        End Enum

        <Flags()>
        Public Enum HeaderItemMask As Integer
            hdi_Width = 1
            hdi_Text = 2
            hdi_Format = 4
        End Enum

        <Flags()>
        Public Enum HeaderItemFormat As Integer
            ''' <summary>
            ''' hdf_Left is 0, so it cannot be detected with And. Alignment sits in the low two bits
            ''' next to the sort and string flags.
            ''' </summary>
            hdf_Left = 0
            hdf_Right = 1
            hdf_center = 2
            hdf_sortDown = &H200
            hdf_sortUp = &H400
            hdf_string = &H4000
        End Enum

        <Flags()>
        Public Enum GlobalMemoryFlags As Integer
            ''' <summary>
            ''' With GMEM_FIXED, which is 0, the returned handle is itself the memory address.
            ''' GMEM_MOVEABLE memory must be locked before use.
            ''' </summary>
            GMEM_FIXED = 0
            GMEM_MOVEABLE = 2
            GMEM_ZEROINIT = &H40
            GMEM_DDESHARE = &H2000
        End Enum

        Private Const GWL_STYLE As Integer = -16
#End Region

#Region "Funciones"
        ''' <summary>
        ''' Each overload marshals wParam and lParam differently, and Visual Basic picks one from
        ''' the argument types. GetHeaderControl matches the IntPtr, IntPtr form; ClearGroups the
        ''' Integer, Integer form; SetItemState and InsertGroup the ByRef structure forms.
        ''' </summary>
        <DllImport("user32.dll", CharSet:=CharSet.Unicode)>
        Public Shared Function SendMessage(hWnd As IntPtr, Msg As Integer, wParam As UIntPtr, lParam As IntPtr) As IntPtr
        End Function
        <DllImport("user32.dll", CharSet:=CharSet.Unicode)>
        Public Shared Function SendMessage(hWnd As IntPtr, Msg As Integer, wParam As UIntPtr, ByRef lParam As HDITEM) As IntPtr
        End Function
        <DllImport("user32.dll", CharSet:=CharSet.Unicode)>
        Public Shared Function SendMessage(hWnd As IntPtr, Msg As Integer, wParam As IntPtr, lParam As IntPtr) As IntPtr
        End Function
        <DllImport("user32.dll", CharSet:=CharSet.Unicode)>
        Public Shared Function SendMessage(hWnd As IntPtr, Msg As Integer, wParam As IntPtr, lParam As Integer) As IntPtr
        End Function
        <DllImport("user32.dll", CharSet:=CharSet.Unicode)>
        Public Shared Function SendMessage(hWnd As IntPtr, Msg As Integer, wParam As Integer, lParam As Integer) As IntPtr
        End Function
        ''' <summary>
        ''' With the ByRef structure overloads the control gets a pointer to a marshalled copy, and
        ''' any fields it writes are copied back into the caller's variable.
        ''' </summary>
        <DllImport("user32.dll", CharSet:=CharSet.Unicode)>
        Public Shared Function SendMessage(hWnd As IntPtr, Msg As Integer, wParam As Integer, ByRef lParam As LVGROUP) As IntPtr
        End Function
        <DllImport("user32.dll", CharSet:=CharSet.Unicode)>
        Public Shared Function SendMessage(hWnd As IntPtr, Msg As Integer, wParam As Integer, ByRef lParam As LVGROUP2) As IntPtr
        End Function
        <DllImport("user32.dll", CharSet:=CharSet.Unicode)>
        Public Shared Function SendMessage(hWnd As IntPtr, Msg As Integer, wParam As Integer, ByRef lParam As LVHITTESTINFO) As IntPtr
        End Function
        <DllImport("user32.dll", CharSet:=CharSet.Unicode)>
        Public Shared Function SendMessage(hWnd As IntPtr, Msg As Integer, wParam As Integer, ByRef lParam As LVITEM) As IntPtr
        End Function
        ''' <summary>
        ''' HandleRef keeps the owning object, and so its window, alive until the native call
        ''' returns.
        ''' </summary>
        <DllImport("user32.dll", CharSet:=CharSet.Unicode)>
        Public Shared Function SendMessage(hWnd As HandleRef, Msg As Integer, wParam As Integer, ByRef lParam As PARAFORMAT) As IntPtr
        End Function

        ''' <summary>
        ''' Fills lpRect with the window edges in screen coordinates. BOOL is marshalled as a 4-byte
        ''' value.
        ''' </summary>
        <DllImport("user32.dll")>
        Public Shared Function GetWindowRect(hWnd As HandleRef, ByRef lpRect As RECT) As <MarshalAs(UnmanagedType.Bool)> Boolean
        End Function

        <DllImport("user32.dll")>
        Public Shared Function WindowFromPoint(Point As POINT) As IntPtr
        End Function

        <DllImport("user32.dll")>
        Public Shared Function SetParent(hWndChild As IntPtr, hWndNewParent As IntPtr) As IntPtr
        End Function

        <DllImport("user32.dll")>
        Public Shared Function SetWindowLong(hWnd As IntPtr, nIndex As Integer, dwNewLong As Integer) As Integer
        End Function

        <DllImport("user32.dll")>
        Public Shared Function MoveWindow(hWnd As IntPtr, X As Integer, Y As Integer, nWidth As Integer, nHeight As Integer, <MarshalAs(UnmanagedType.Bool)> bRepaint As Boolean) As <MarshalAs(UnmanagedType.Bool)> Boolean
        End Function

        ''' <summary>
        ''' Returns the focused window of the calling thread's message queue, or zero.
        ''' GetFocusedControl is its only user here.
        ''' </summary>
        <DllImport("user32.dll")>
        Private Shared Function GetFocus() As IntPtr
        End Function

        <DllImport("user32.dll")>
        Public Shared Function GetLastInputInfo(ByRef plii As LASTINPUTINFO) As <MarshalAs(UnmanagedType.Bool)> Boolean
        End Function

        <DllImport("shell32.dll", CharSet:=CharSet.Auto)>
        Public Shared Function SHGetFileInfo(pszPath As String, dwFileAttributes As Integer, ByRef psfi As SHFILEINFO, cbFileInfo As Integer, uFlags As Integer) As IntPtr
        End Function

        ''' <summary>
        ''' SetLastError lets Marshal.GetLastWin32Error report the cause when the result is zero.
        ''' </summary>
        <DllImport("kernel32.dll", SetLastError:=True)>
        Public Shared Function GlobalAlloc(uFlags As GlobalMemoryFlags, dwBytes As Integer) As IntPtr
        End Function

        <DllImport("kernel32.dll", SetLastError:=True)>
        Public Shared Function GlobalFree(hMem As HandleRef) As IntPtr
        End Function

        ''' <summary>
        ''' Cdecl matches the C runtime. Count must not exceed the length of either array, because
        ''' the native code does no bounds checks. A result of 0 means the first count bytes are
        ''' equal.
        ''' </summary>
        <DllImport("msvcrt.dll", CallingConvention:=CallingConvention.Cdecl)>
        Public Shared Function memcmp(b1 As Byte(), b2 As Byte(), count As UIntPtr) As Integer
        End Function
#End Region

#Region "Ayudas"
        Public Shared Function ToNativePoint(Point As System.Drawing.Point) As POINT
            Return New POINT With {.X = Point.X, .Y = Point.Y}
        End Function

        ''' <summary>
        ''' Control de Windows Forms que tiene el foco, aunque sea un control hijo de otro, o
        ''' Nothing si el foco está en una ventana que no es de Windows Forms.
        ''' </summary>
        Public Shared Function GetFocusedControl() As Control
            ' A zero handle means no window of this thread has the focus.
            Dim Handle As IntPtr = GetFocus()
            If Handle = IntPtr.Zero Then Return Nothing
            ' FromChildHandle walks up through the parents until it finds a Windows Forms control.
            ' A native child window, such as the edit box inside a ComboBox, therefore maps to the
            ' control that owns it.
            Return Control.FromChildHandle(Handle)
        End Function

        ''' <summary>
        ''' Ventana de la cabecera de columnas de una lista.
        ''' </summary>
        Public Shared Function GetHeaderControl(ListView As System.Windows.Forms.ListView) As IntPtr
            ' Reading ListView.Handle creates the window if it does not exist yet.
            Return SendMessage(ListView.Handle, ListViewMessage.LVM_GETHEADER, IntPtr.Zero, IntPtr.Zero)
        End Function

        ''' <summary>
        ''' Cambia los bits de estado indicados en Mask al valor State en el elemento Index, o en
        ''' todos los elementos si Index es -1 (LVM_SETITEMSTATE).
        ''' </summary>
        Public Shared Sub SetItemState(ListView As System.Windows.Forms.ListView, Index As Integer, Mask As Integer, State As Integer)
            ' Only the bits in Mask change. For example, Mask=Selected (2) with State=0 deselects,
            ' and with Index -1 it clears the selection of every item.
            Dim Item As New LVITEM With {.stateMask = Mask, .state = State}
            SendMessage(ListView.Handle, ListViewMessage.LVM_SETITEMSTATE, Index, Item)
        End Sub

        ''' <summary>
        ''' Quita todos los grupos de una lista (LVM_REMOVEALLGROUPS).
        ''' </summary>
        Public Shared Sub ClearGroups(ListView As System.Windows.Forms.ListView)
            ' Uses the Integer, Integer overload with zero for both arguments, which this message
            ' ignores.
            SendMessage(ListView.Handle, ListViewMessage.LVM_REMOVEALLGROUPS, 0, 0)
        End Sub

        ''' <summary>
        ''' Añade un grupo al final de la lista (LVM_INSERTGROUP con índice -1).
        ''' </summary>
        Public Shared Sub InsertGroup(ListView As System.Windows.Forms.ListView, Group As LVGROUP2)
            ' Group arrives ByVal, so anything the control writes back, and the returned index,
            ' never reach the caller. Before calling, the caller must fill cbSize, mask and the
            ' fields it names.
            SendMessage(ListView.Handle, ListViewMessage.LVM_INSERTGROUP, -1, Group)
        End Sub
#End Region
    End Class
End Namespace
