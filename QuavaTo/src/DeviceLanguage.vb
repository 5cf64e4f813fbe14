''' <summary>
''' Describes one device language: its display name, font code, font file name and code-page number,
''' which default to English, "WE", "WE_Font.font" and "1252". The four descriptive values are fixed
''' at construction, while IdLanguage, IsDefault and IsHidden can be changed afterwards. The
''' parameterless constructor keeps the defaults and marks the language as default; the
''' four-argument constructor leaves IsDefault False. Descrizione gives "name - font code" (for
''' example "English - WE"), and HeaderLinguaExcel appends the code page ("English - WE - 1252").
''' DeviceLanguages uses Descrizione as the DataTable column name for each language.
''' </summary>
Public Class DeviceLanguage
  Private _name As String = "English"
  Private _fontCode As String = "WE"
  Private _fontFile As String = "WE_Font.font"
  Private _encodingCode As String = "1252"
  Private _idLanguage As Integer? = Nothing
  Private _isDefault As Boolean = False
  Private _isHidden As Boolean = False

  Public ReadOnly Property Name() As String
    Get
      Return _name
    End Get
  End Property

  Public ReadOnly Property FontCode() As String
    Get
      Return _fontCode
    End Get
  End Property

  Public ReadOnly Property FontFile() As String
    Get
      Return _fontFile
    End Get
  End Property

  Public ReadOnly Property EncodingCode() As String
    Get
      Return _encodingCode
    End Get
  End Property

  Public Property IdLanguage() As Integer?
    Get
      Return _idLanguage
    End Get
    Set(value As Integer?)
      _idLanguage = value
    End Set
  End Property

  Public Property IsDefault() As Boolean
    Get
      Return _isDefault
    End Get
    Set(value As Boolean)
      _isDefault = value
    End Set
  End Property

  Public Property IsHidden() As Boolean
    Get
      Return _isHidden
    End Get
    Set(value As Boolean)
      _isHidden = value
    End Set
  End Property

  Public ReadOnly Property Descrizione() As String
    Get
      Return _name & " - " & _fontCode
    End Get
  End Property

  Public ReadOnly Property HeaderLinguaExcel() As String
    Get
      Return _name & " - " & _fontCode & " - " & _encodingCode
    End Get
  End Property

  Public Sub New()
    _isDefault = True
    _isHidden = False
  End Sub

  Public Sub New(name As String, fontCode As String, fontFile As String, encodingCode As String)
    _name = name
    _fontCode = fontCode
    _fontFile = fontFile
    _encodingCode = encodingCode
  End Sub

End Class
