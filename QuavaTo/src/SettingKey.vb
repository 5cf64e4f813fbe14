''' <summary>
''' Ids of the Impostazioni rows that callers name rather than number. Setting 6 holds the day of
''' the last driver import.
''' </summary>
Public Enum SettingKey
    DriverDownload = 6
End Enum
