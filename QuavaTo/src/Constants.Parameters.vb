' String codes and names shared with Parameter. PARAMETERS_TYPE values are matched against
' Parameter.Tipo to decide how a value is shown, parsed and limited. The other nested classes hold
' limit kinds, language keys with display texts, parameter codes, name keys and a folder path.
Partial Public Class Constants
    Public Class PARAMETERS_TYPE
        Public Const NUMBER As String = "NUM"
        Public Const [STRING] As String = "STR"
        Public Const ENUMERATOR As String = "ENU"
        Public Const IP As String = "IP"
        ''' <summary>
        ''' CHECKBOX makes Parameter unpack its Value into the 24 bit flags CheckboxValue0 to
        ''' CheckboxValue23, and pack them back whenever a checkbox changes.
        ''' </summary>
        Public Const CHECKBOX As String = "CKB"
        ''' <summary>
        ''' COS and OFFLCOS make the Value setter work out the inductive or capacitive flag, and
        ''' ValueDescription prints the number with an IND or CAP suffix.
        ''' </summary>
        Public Const COS As String = "COS"
        ''' <summary>
        ''' In Parameter, AUTL shows AUT at ValoreMin and OFFL shows OFF at the minimum. ONH shows
        ''' ON and OFFH shows OFF at the maximum, and OFFLONH combines OFF at the minimum with ON at
        ''' the maximum.
        ''' </summary>
        Public Const AUTL As String = "AUTL"
        Public Const OFFL As String = "OFFL"
        Public Const ONH As String = "ONH"
        Public Const OFFH As String = "OFFH"
        Public Const OFFLONH As String = "OFFLONH"
        Public Const OFFLCOS As String = "OFFLCOS"
        Public Const STROFF As String = "STROFF"
    End Class


    Public Class PARAMETER_LIMIT_TYPE
        Public Const MAX As String = "MAX"
        Public Const MIN As String = "MIN"
    End Class


    Public Class PARAMETER_LANGUAGE
        Public Const LANGUAGE As String = "LANGUAGE"
        Public Const OFF As String = "OFF"
        Public Const UK_ENGLISH As String = "UK ENGLISH"
        Public Const TURKISH As String = "TURKISH"
        Public Const US_ENGLISH As String = "US ENGLISH"
        Public Const JAPAN As String = "JAPAN"
        Public Const OFF_Desc As String = "Off"
        Public Const UK_ENGLISH_Desc As String = "English UK"
        Public Const TURKISH_Desc As String = "Turkish"
        Public Const US_ENGLISH_Desc As String = "English US"
        Public Const JAPAN_Desc As String = "Japanese"
    End Class

    Public Class PARAMETER_CODE
        Public Const THRESHOLD_0 As String = "0"
        Public Const TARGET_THRESHOLD_29 As String = "29"
        Public Const TARGET_THRESHOLD_30 As String = "30"
    End Class

    Public Class PARAMETER_LOC_NAME

        Public Const LOC_NAME_4 As String = "LOC_NAME_4"
        Public Const LOC_NAME_5 As String = "LOC_NAME_5"
        Public Const LOC_NAME_6 As String = "LOC_NAME_6"

    End Class

    Public Class PARAMETER_ADVANCED_NAME
        Public Const CURRENT_NAME As String = "CURRENT_NAME"
        Public Const PERCENT_CURRENT_NAME As String = "PERCENT_CURRENT_NAME"
        Public Const VOLTAGE_NAME As String = "VOLTAGE_NAME"
        Public Const PERCENT_NAME As String = "PERCENT_NAME"
        Public Const LOC_NAME As String = "LOC_NAME"
    End Class

    Public Class FOLDER
        Public Const PATH_FIRMWARE_UPDATING As String = "updating_firmware\\"
    End Class

End Class
