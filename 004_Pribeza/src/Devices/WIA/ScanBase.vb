' Exposes a WIA scanner device as typed properties and transfer calls. Most settings are read and
' written on the first scan item, Items(0): resolution, brightness, contrast, threshold, intent
' and extents. Capabilities, status and bed sizes come from the device-level indexer Me(...).
' Pixel sizes are worked out from bed sizes, held in thousandths of an inch, times the current
' resolution, so they change whenever the resolution is set. Scanning runs either through Transfer
' on that first item or through a modal FrmScanImage dialog.
Namespace Devices.WIA

	''' <summary>
	''' Only code inside the assembly can build one, around an existing WIA device COM object.
	''' Items(0) is indexed without a count check, so item-level properties need the device to
	''' expose at least one item.
	''' </summary>
	Public Class Scanner
		Inherits Device


		Friend Sub New(ComObj As Object)
			MyBase.New(ComObj)
		End Sub

		Public Property Threshold As Integer
			Get
				Return Items(0)(WiaProperties.Threshold).Value
			End Get
			Set(value As Integer)
				Items(0)(WiaProperties.Threshold).Value = value
			End Set
		End Property

		''' <summary>
		''' Bit flags for the handling units the device offers. HasFlatBed, HasFeeder and
		''' HasDuplexer each mask one bit, so a value with both FLAT and FEED set reports both as
		''' true.
		''' </summary>
		Public ReadOnly Property DocumentHandlingCapabilities As DocumentHandlingCapabilities
			Get
				Return CType(Me(WiaProperties.DocumentHandlingCapabilities).Value, DocumentHandlingCapabilities)
			End Get
		End Property

		Public ReadOnly Property HasFlatBed As Boolean
			Get
				Return (DocumentHandlingCapabilities And DocumentHandlingCapabilities.FLAT) = DocumentHandlingCapabilities.FLAT
			End Get
		End Property

		Public ReadOnly Property HasFeeder As Boolean
			Get
				Return (DocumentHandlingCapabilities And DocumentHandlingCapabilities.FEED) = DocumentHandlingCapabilities.FEED
			End Get
		End Property

		Public ReadOnly Property HasDuplexer As Boolean
			Get
				Return (DocumentHandlingCapabilities And DocumentHandlingCapabilities.DUP) = DocumentHandlingCapabilities.DUP
			End Get
		End Property


		Public Property ImageIntent As ImageIntent
			Get
				Return CType(Items(0)(WiaProperties.CurrentIntent).Value, ImageIntent)
			End Get
			Set(value As ImageIntent)
				Items(0)(WiaProperties.CurrentIntent).Value = value
			End Set
		End Property

		Public Property CurrentHorizontalResolution As Integer
			Get
				Return Items(0)(WiaProperties.HorizontalResolution).Value
			End Get
			Set(value As Integer)
				Items(0)(WiaProperties.HorizontalResolution).Value = value
			End Set
		End Property


		Public ReadOnly Property MaxHorizontalResolution As Integer
			Get
				Return Items(0)(WiaProperties.HorizontalResolution).SubTypeMax
			End Get
		End Property

		Public ReadOnly Property MinHorizontalResolution As Integer
			Get
				Return Items(0)(WiaProperties.HorizontalResolution).SubTypeMin
			End Get
		End Property
		Public ReadOnly Property MinVerticaResolution As Integer
			Get
				Return Items(0)(WiaProperties.VerticalResolution).SubTypeMin
			End Get
		End Property

		Public Property CurrentVerticalResolution As Integer
			Get
				Return Items(0)(WiaProperties.VerticalResolution).Value
			End Get
			Set(value As Integer)
				Items(0)(WiaProperties.VerticalResolution).Value = value
			End Set
		End Property

		Public ReadOnly Property MaxVerticalResolution As Integer
			Get
				Return Items(0)(WiaProperties.VerticalResolution).SubTypeMax
			End Get
		End Property

		Public Property Brightness As Integer
			Get
				Return Items(0)(WiaProperties.Brightness).Value
			End Get
			Set(value As Integer)
				Items(0)(WiaProperties.Brightness).Value = value
			End Set
		End Property

		Public Property Contrast As Integer
			Get
				Return Items(0)(WiaProperties.Contrast).Value
			End Get
			Set(value As Integer)
				Items(0)(WiaProperties.Contrast).Value = value
			End Set
		End Property

		''' <summary>
		''' WIA sizes are in thousandths of an inch, so 8500 becomes 8.5. If the item-level maximum
		''' cannot be read, the exception is swallowed and the device's bed size is used instead.
		''' </summary>
		Public ReadOnly Property MaxHorizontalSizeInch As Decimal
			Get
				Try
					Return Items(0)(WiaProperties.MaxHorizontalSize).Value / 1000
				Catch ex As Exception
					Return Me(WiaProperties.HorizontalBedSize).Value / 1000
				End Try
			End Get
		End Property

		Public ReadOnly Property MaxVerticalSizeInch As Decimal
			Get
				Try
					Return Items(0)(WiaProperties.MaxVerticalSize).Value / 1000
				Catch ex As Exception
					Return Me(WiaProperties.VerticalBedSize).Value / 1000
				End Try
			End Get
		End Property

		''' <summary>
		''' Pixels across the full width at the current resolution, rounded down: 8.5 inches at 300
		''' dpi gives 2550. Setting CurrentHorizontalResolution changes this value.
		''' </summary>
		Public ReadOnly Property MaxHorizontalSize As Integer
			Get
				Return System.Math.Floor(MaxHorizontalSizeInch * CurrentHorizontalResolution)
			End Get
		End Property


		Public ReadOnly Property MaxVerticalSize As Integer
			Get
				Return System.Math.Floor(MaxVerticalSizeInch * CurrentVerticalResolution)
			End Get
		End Property

		''' <summary>
		''' Width of the area to scan, set on the item. MaxHorizontalSize is the value that covers
		''' the whole bed at the current resolution.
		''' </summary>
		Public Property HorizontalExtent As Integer
			Get
				Return Items(0)(WiaProperties.HorizontalExtent).Value
			End Get
			Set(value As Integer)
				Items(0)(WiaProperties.HorizontalExtent).Value = value
			End Set
		End Property

		Public Property VerticalExtent As Integer
			Get
				Return Items(0)(WiaProperties.VerticalExtent).Value
			End Get
			Set(value As Integer)
				Items(0)(WiaProperties.VerticalExtent).Value = value
			End Set
		End Property
		''' <summary>
		''' Readiness flags read fresh from the device on every call. FlatReady, FeedReady and
		''' DuplexerReady each mask one bit, so each reflects the state at the moment it is read.
		''' </summary>
		Public ReadOnly Property Status As DocumentHandlingStatus
			Get
				Return CType(Me(WiaProperties.DocumentHandlingStatus).Value, DocumentHandlingStatus)
			End Get
		End Property

		Public ReadOnly Property FlatReady As Boolean
			Get
				Return (Status And DocumentHandlingStatus.FLAT_READY) = DocumentHandlingStatus.FLAT_READY
			End Get
		End Property

		Public ReadOnly Property FeedReady As Boolean
			Get
				Return (Status And DocumentHandlingStatus.FEED_READY) = DocumentHandlingStatus.FEED_READY
			End Get
		End Property

		Public ReadOnly Property DuplexerReady As Boolean
			Get
				Return (Status And DocumentHandlingStatus.DUP_READY) = DocumentHandlingStatus.DUP_READY
			End Get
		End Property

		Public Property DocumentHandlingSelect As DocumentHandlingSelect
			Get
				' On OS major version 6 and later the selection is read from the first item; on
				' earlier versions it is read from the device. When the property is absent, the
				' capability flags are cast to the selection enum and returned, so callers still
				' get a value.
				If Environment.OSVersion.Version.Major >= 6 Then
					If Not Items(0).ContainsProperty(WiaProperties.DocumentHandlingSelect) Then
						Return CType(DocumentHandlingCapabilities, DocumentHandlingSelect)
					Else
						Return CType(Items(0)(WiaProperties.DocumentHandlingSelect).Value, DocumentHandlingSelect)
					End If
				Else
					If Not ContainsProperty(WiaProperties.DocumentHandlingSelect) Then
						Return CType(DocumentHandlingCapabilities, DocumentHandlingSelect)
					Else
						Return CType(Me(WiaProperties.DocumentHandlingSelect).Value, DocumentHandlingSelect)
					End If
				End If
			End Get
			Set(value As DocumentHandlingSelect)
				' When the property is absent, the assignment is dropped without error. Reading
				' the property back afterwards then returns the capability flags instead.
				If Environment.OSVersion.Version.Major >= 6 Then
					If Items(0).ContainsProperty(WiaProperties.DocumentHandlingSelect) Then Items(0)(WiaProperties.DocumentHandlingSelect).Value = value
				Else
					If ContainsProperty(WiaProperties.DocumentHandlingSelect) Then Me(WiaProperties.DocumentHandlingSelect).Value = value
				End If
			End Set
		End Property


		''' <summary>
		''' Scans through the first item and returns the image. The Friend overload writes to a
		''' stream in the given format and reports the outcome as a Boolean.
		''' </summary>
		Public Function Transfer() As Image
			Return Items(0).Transfer()
		End Function


		Friend Function Transfer(Stream As System.IO.Stream, FileFormat As ScanFileFormats) As Boolean
			Return Items(0).Transfer(Stream, FileFormat)
		End Function


		''' <summary>
		''' Opens the scan dialog modally over Parent and disposes it once it closes. The
		''' parameterless overload passes Nothing, so the dialog has no owner window.
		''' </summary>
		Public Overloads Shared Sub ScanToDisk(Parent As IWin32Window)
			Using Frm As New FrmScanImage
				Frm.ShowDialog(Parent)
			End Using
		End Sub


		Public Overloads Shared Sub ScanToDisk()
			ScanToDisk(Nothing)
		End Sub

	End Class


	''' <summary>
	''' Exception with a fixed Spanish message saying the device is not supported yet and advising
	''' the user to keep the library up to date.
	''' </summary>
	Public Class UnsupportedDeviceException
		Inherits Exception

		Public Sub New()
			MyBase.New("Este dispositivo no esta soportado actualmente por esta librería." & vbNewLine &
					   "Mantenga siempre su librería lo más actulizada porsible para mejorar la compatibilidad con nuevos dispositivos.")

		End Sub
	End Class

End Namespace
