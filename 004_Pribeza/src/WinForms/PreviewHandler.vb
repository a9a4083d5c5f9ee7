' Defines the messages a preview handler shows, as an abstract set of read-only string properties,
' and a default subclass that returns fixed Spanish text; other wording comes from another
' subclass that overrides every property.
Imports System.Windows.Forms

Namespace WinForms
''' <summary>
''' Cadenas con literales personalizados para la clase PreviewHandler
''' </summary>
Public MustInherit Class PreviewHandlerStrings
  Public MustOverride ReadOnly Property FileNotLoaded As String
  ''' <summary>
  ''' Default indexed property, so an instance can be indexed with the error text, as in
  ''' Strings(ex.Message), to get the full message built around it.
  ''' </summary>
  Default Public MustOverride ReadOnly Property LodingError(ErrorMessage As String) As String
  Public MustOverride ReadOnly Property PleaseWait As String
  Public MustOverride ReadOnly Property InvalidFile As String
End Class

''' <summary>
''' Cadenas de texto usadas por defecto en la clase PreviewHandler
''' </summary>
Public Class PreviewHandlerDefaultStrings
  Inherits PreviewHandlerStrings

  Public Overrides ReadOnly Property FileNotLoaded As String
    Get
      Return "No hay ningún archivo seleccionado"
    End Get
  End Property

  Default Public Overrides ReadOnly Property LodingError(ErrorMessage As String) As String
    Get
      Return "Se ha producido un error cargando el controlador COM." + vbCrLf + ErrorMessage
    End Get
  End Property

  Public Overrides ReadOnly Property PleaseWait As String
    Get
      Return "Cargando controladores necesarios para previsualizar el archivo." + vbCrLf + "Por favor, espere."
    End Get
  End Property

  Public Overrides ReadOnly Property InvalidFile As String
    Get
      Return "Su sistema no dispone de un controlador válido para previsualizar este tipo de archivos"
    End Get
  End Property
End Class
End Namespace
