' Holds the per-measure display settings for a trend chart and the lists that group them.
' TrendGraphSettings validates its value range through INotifyDataErrorInfo: each write to either
' bound re-checks the pair and raises ErrorsChanged for both property names. TrendMeasureSettings
' pairs one TrendGraphSettings with a measure's index, unit and id. TrendSettingContainer wraps a
' list of those measure settings.
Imports System.ComponentModel
Imports OxyPlot

Public Class TrendGraphSettings
    Implements INotifyDataErrorInfo

#Region "Attributes"
    ''' <summary>
    ''' Combo selection, line colour and visibility are plain stored values with no validation or
    ''' change notification.
    ''' </summary>
    Private _IdComboSelector As Byte
    Private _LineSerieColor As String
    Private _IsLineVisible As Boolean
    ''' <summary>
    ''' A range of 0..0 means no user scale; see IsMeasureWithUserScaleApplied.
    ''' </summary>
    Private _ValueRangeMin As Integer = 0
    Private _ValueRangeMax As Integer = 0
    ''' <summary>
    ''' Each key is a property name and each value is that property's error list; the class only
    ''' ever uses the two range keys, and both are always added or removed together.
    ''' </summary>
    Private ReadOnly _validationErrors As New Dictionary(Of String, ICollection(Of String))()
#End Region
#Region "Properties"
    Public Property IdComboSelector As Byte
        Get
            Return _IdComboSelector
        End Get
        Set(value As Byte)
            _IdComboSelector = value
        End Set
    End Property
    Public Property LineSerieColor As String
        Get
            Return _LineSerieColor
        End Get
        Set(value As String)
            _LineSerieColor = value
        End Set
    End Property
    Public Property IsLineVisible As Boolean
        Get
            Return _IsLineVisible
        End Get
        Set(value As Boolean)
            _IsLineVisible = value
        End Set
    End Property

    ''' <summary>
    ''' Typed as Object but stored in an Integer field, so an assigned value is converted on write.
    ''' Because each write validates at once, assigning bounds one at a time can raise a passing
    ''' error: from 0..0, setting Min to 10 flags both bounds until Max is set above 10.
    ''' </summary>
    Public Property ValueRangeMin As Object
        Get
            Return _ValueRangeMin
        End Get
        Set(value As Object)
            _ValueRangeMin = value
            ValidateRange()
        End Set
    End Property

    Public Property ValueRangeMax As Object
        Get
            Return _ValueRangeMax
        End Get
        Set(value As Object)
            _ValueRangeMax = value
            ValidateRange()
        End Set
    End Property

    ''' <summary>
    ''' Any nonzero bound counts as a user scale. For example, Min 0 and Max 100 returns True, while
    ''' the default 0 and 0 returns False.
    ''' </summary>
    Public Function IsMeasureWithUserScaleApplied() As Boolean
        Return (ValueRangeMin <> 0) Or (ValueRangeMax <> 0)
    End Function

    ''' <summary>
    ''' Reflects only the range check, because range errors are the only ones ever recorded.
    ''' </summary>
    Public ReadOnly Property IsValid As Boolean
        Get
            Return Not HasErrors
        End Get
    End Property
#End Region

#Region "Constructors"
    ''' <summary>
    ''' The constructors write the backing fields directly, so no validation runs. A new instance
    ''' reports no errors even though 0 &gt;= 0 would fail ValidateRange.
    ''' </summary>
    Public Sub New()
        IdComboSelector = 0
        LineSerieColor = ""
        IsLineVisible = False
        _ValueRangeMin = 0
        _ValueRangeMax = 0
    End Sub
    Public Sub New(idCombo As Byte, lineColor As String, lineVisible As Boolean)
        IdComboSelector = idCombo
        LineSerieColor = lineColor
        IsLineVisible = lineVisible
        _ValueRangeMin = 0
        _ValueRangeMax = 0
    End Sub
#End Region

#Region "IDataErrorInfo"

    Private Const dictionaryKeyVrMin As String = "ValueRangeMin"
    Private Const dictionaryKeyVrMax As String = "ValueRangeMax"

    ' dictionary of errors, the key is the name of the property, the value is a List of Errors
    'The following code defines common members to implement validation using the INotifyDataErrorInfo interface.
    Public Event ErrorsChanged As EventHandler(Of DataErrorsChangedEventArgs) Implements INotifyDataErrorInfo.ErrorsChanged

    ''' <summary>
    ''' An invalid range is one where Min is not strictly below Max. When it is invalid, both keys
    ''' get an empty-string error, and on a repeat failure another "" is appended, so the lists grow
    ''' with each invalid write. Errors clear only when a write makes the range valid. Trace:
    ''' Max=100 with Min=0 passes and changes nothing; then Min=150 adds both keys and raises two
    ''' events; then Min=50 removes both and raises two events.
    ''' </summary>
    Private Sub ValidateRange()
        If ValueRangeMin >= ValueRangeMax Then
            If _validationErrors.ContainsKey(dictionaryKeyVrMin) AndAlso _validationErrors.ContainsKey(dictionaryKeyVrMax) Then
                _validationErrors(dictionaryKeyVrMin).Add("")
                _validationErrors(dictionaryKeyVrMax).Add("")
            Else
                _validationErrors(dictionaryKeyVrMin) = New List(Of String)({""})
                _validationErrors(dictionaryKeyVrMax) = New List(Of String)({""})
            End If
            RaiseErrorsChanged(dictionaryKeyVrMin)
            RaiseErrorsChanged(dictionaryKeyVrMax)
        Else
            ' Events fire on the valid path only if errors existed, so valid writes with no prior
            ' error stay silent.
            If _validationErrors.ContainsKey(dictionaryKeyVrMin) AndAlso _validationErrors.ContainsKey(dictionaryKeyVrMax) Then
                _validationErrors.Remove(dictionaryKeyVrMin)
                _validationErrors.Remove(dictionaryKeyVrMax)
                RaiseErrorsChanged(dictionaryKeyVrMin)
                RaiseErrorsChanged(dictionaryKeyVrMax)
            End If
        End If
    End Sub

    Private Sub RaiseErrorsChanged(propertyName As String)
        RaiseEvent ErrorsChanged(Me, New DataErrorsChangedEventArgs(propertyName))
    End Sub

    ''' <summary>
    ''' Returns Nothing, not an empty list, both for a null or empty name and for a property without
    ''' errors, so callers must handle Nothing.
    ''' </summary>
    Public Function GetErrors(propertyName As String) As System.Collections.IEnumerable Implements INotifyDataErrorInfo.GetErrors
        'return errors by property (or null for all)
        If [String].IsNullOrEmpty(propertyName) OrElse Not _validationErrors.ContainsKey(propertyName) Then
            Return Nothing
        Else
            Return _validationErrors(propertyName)
        End If
    End Function

    ' True if errors in dictionary
    Public ReadOnly Property HasErrors As Boolean Implements INotifyDataErrorInfo.HasErrors
        Get
            ' if any module has validation errors
            Return _validationErrors.Count > 0
        End Get
    End Property

#End Region

End Class

''' <summary>
''' Links one measure's index, unit and id to its graph settings. The settings reference is Nothing
''' unless the caller supplies one.
''' </summary>
Public Class TrendMeasureSettings

#Region "Attributes"
    Private _index As Integer = 0
    Private _unitOfMeasure As String = String.Empty
    Private _idMeasure As Long = 0
    Private _measureSettings As TrendGraphSettings = Nothing
#End Region


#Region "Properties"
    Public Property Index As Integer
        Get
            Return _index
        End Get
        Set(value As Integer)
            _index = value
        End Set
    End Property

    Public Property UnitOfMeasure As String
        Get
            Return _unitOfMeasure
        End Get
        Set(value As String)
            _unitOfMeasure = value
        End Set
    End Property

    Public Property IdMeasure As Long
        Get
            Return _idMeasure
        End Get
        Set(value As Long)
            _idMeasure = value
        End Set
    End Property

    Public Property MeasureSettings As TrendGraphSettings
        Get
            Return _measureSettings
        End Get
        Set(value As TrendGraphSettings)
            _measureSettings = value
        End Set
    End Property
#End Region

#Region "Constructors"
    Public Sub New()
    End Sub

    Public Sub New(index As Integer, unitOfMeasure As String, idMeasure As Long, measureSetting As TrendGraphSettings)
        _index = index
        _unitOfMeasure = unitOfMeasure
        _idMeasure = idMeasure
        _measureSettings = measureSetting
    End Sub
#End Region

End Class


''' <summary>
''' SettingList is Nothing after the parameterless constructor. The other constructor keeps the
''' caller's list reference, so later changes to that list show through here.
''' </summary>
Public Class TrendSettingContainer

#Region "Attributes"
    Private _settingList As List(Of TrendMeasureSettings) = Nothing
#End Region
#Region "Properties"
    Public Sub New()
    End Sub

    Public Sub New(settings As List(Of TrendMeasureSettings))
        _settingList = settings
    End Sub

    Public Property SettingList As List(Of TrendMeasureSettings)
        Get
            Return _settingList
        End Get
        Set(value As List(Of TrendMeasureSettings))
            _settingList = value
        End Set
    End Property
#End Region

End Class
