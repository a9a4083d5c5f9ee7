Imports System.Drawing
Imports System.Runtime.InteropServices
Imports System.Windows.Forms
Imports Pribeza.ShellExtensions.ComClasses

Namespace WinForms

#Region "Private Types"
#Region "Win Native Enums"
    ''' <summary>
    ''' Message codes are offsets from a base. LVM_GETHEADER is &amp;H1000 + 31 = &amp;H101F,
    ''' HDM_SETITEM is &amp;H1200 + 12 = &amp;H120C, and HDM_SETFOCUSEDITEM is &amp;H1200 + 28 =
    ''' &amp;H121C.
    ''' </summary>
    Friend Enum WM
        LVM_FIRST = &H1000
        LVM_GETHEADER = LVM_FIRST + 31
        HDM_FIRST = &H1200
        HDM_SETITEM = HDM_FIRST + 12
        HDM_SETFOCUSEDITEM = HDM_FIRST + 28
    End Enum
    Friend Enum HDI
        HDI_WIDTH = &H1
        ''' <summary>
        ''' HDI_HEIGHT equals HDI_WIDTH (&amp;H1), so masks built with either set the same bit and
        ''' cannot be told apart.
        ''' </summary>
        HDI_HEIGHT = HDI_WIDTH
        HDI_TEXT = &H2
        HDI_FORMAT = &H4
        HDI_LPARAM = &H8
        HDI_BITMAP = &H10
        HDI_IMAGE = &H20
        HDI_DI_SETITEM = &H40
        HDI_ORDER = &H80
        HDI_FILTER = &H100
        HDI_STATE = &H200
    End Enum

    Friend Enum HDF
        HDF_LEFT = &H0
        HDF_RIGHT = &H1
        HDF_CENTER = &H2
        ''' <summary>
        ''' HDF_JUSTIFYMASK (&amp;H3) covers the alignment bits. fmt And &amp;H3 gives LEFT 0, RIGHT
        ''' 1 or CENTER 2, while higher bits such as HDF_SORTUP &amp;H400 are ignored.
        ''' </summary>
        HDF_JUSTIFYMASK = &H3
        HDF_RTLREADING = &H4
        HDF_BITMAP = &H2000
        HDF_STRING = &H4000
        HDF_OWNERDRAW = &H8000
        HDF_IMAGE = &H800
        HDF_BITMAP_ON_RIGHT = &H1000
        HDF_SORTUP = &H400
        HDF_SORTDOWN = &H200
        HDF_CHECKBOX = &H40
        HDF_CHECKED = &H80
        HDF_FIXEDWIDTH = &H100
        HDF_SPLITBUTTON = &H1000000
    End Enum
#End Region
#End Region

#Region "Interfaces"
    ''' <summary>
    ''' Methods must stay in this order after IUnknown, because COM calls them by vtable slot.
    ''' Reordering or inserting a member breaks every later call.
    ''' </summary>
    <ComImport(), Guid("43826d1e-e718-42ee-bc55-a1e261c37bfe"), InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
    Friend Interface IShellItem

        'Not supported: IBindCtx. Use IntPtr.Zero
        Sub BindToHandler(ByVal pbc As IntPtr, <MarshalAs(UnmanagedType.LPStruct)> ByVal bhid As Guid, <MarshalAs(UnmanagedType.LPStruct)> ByVal riid As Guid, ByRef ppv As IntPtr)
        Sub GetParent(ByRef ppsi As IShellItem)
        ''' <summary>
        ''' ppszName returns an IntPtr to a string the shell allocates. The caller frees it with
        ''' CoTaskMemFree.
        ''' </summary>
        Sub GetDisplayName(ByVal sigdnName As UInteger, ByRef ppszName As IntPtr)
        ''' <summary>
        ''' psfgaoAttribs receives only the attribute bits requested in sfgaoMask.
        ''' </summary>
        Sub GetAttributes(ByVal sfgaoMask As UInteger, ByRef psfgaoAttribs As UInteger)
        Sub Compare(ByVal psi As IShellItem, ByVal hint As UInteger, ByRef piOrder As Integer)
    End Interface

    ''' <summary>
    ''' Declaration order must follow the native IPreviewHandler vtable. TranslateAccelerator keeps
    ''' PreserveSig, so its raw HRESULT comes back as a UInteger instead of raising an exception.
    ''' Zero is S_OK.
    ''' </summary>
    <ComImport(), Guid("8895b1c6-b41f-4c1c-a562-0d564250836f"), InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
    Friend Interface IPreviewHandler

        ''' <summary>
        ''' Se establece la ventana que actuará como principal
        ''' </summary>
        ''' <param name="hwnd">El hWnd de la ventana principal</param>
        ''' <param name="rect">El rectángulo de la ventana principal</param>
        Sub SetWindow(ByVal hwnd As IntPtr, ByRef rect As Rectangle)
        ''' <summary>
        ''' Establece el tamaño del panel o formuilario anfitrión
        ''' </summary>
        ''' <param name="rect">El nuevo tamño del panel anfitrión.</param>
        Sub SetRect(ByRef rect As Rectangle)
        ''' <summary>
        ''' Importante: No crea la ventana, solo genera la vista previa
        ''' </summary>
        Sub DoPreview()
        ''' <summary>
        ''' Se invoca cuando se destruye el panel anfitrión
        ''' </summary>
        Sub Unload()
        ''' <summary>
        ''' Se invoca cuando se activa la ventana anfitriona
        ''' </summary>
        Sub SetFocus()
        ''' <summary>
        ''' Cuando la ventana activa ha cambiado, se invoca este método antes de que cualquier
        ''' otro método de la controladora de vistas previas sea invocado.
        ''' </summary>
        Sub QueryFocus(ByRef phwnd As IntPtr)
        ''' <summary>
        ''' Se invoca para dejar la oportunidad de los controladores de vista previa de procesar
        ''' la combinación de teclado invocada con Alt+tecla, o F6 hacia delante o atrás.
        ''' Estas combinaciones de teclas como: Ctrl+A, Ctrl+C, Del, Ctrl+X o Ctrl+V no es necesario
        ''' procesarlas.
        ''' </summary>
        <PreserveSig()>
        Function TranslateAccelerator(ByRef pmsg As Message) As UInteger
    End Interface
#End Region
End Namespace
