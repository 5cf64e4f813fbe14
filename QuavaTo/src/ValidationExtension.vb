''' <summary>
''' Appends one item to an array by growing it by one slot and writing the item last.
''' </summary>
Module ValidationExtension
    '''''''''''''''''''''''''
    ' methods 
    '''''''''''''''''''''''''
    <System.Runtime.CompilerServices.Extension()>
    Sub Add(Of T)(ByRef arr As T(), ByVal item As T)
        ' Resize copies into a new array and rebinds arr, which is why the parameter is ByRef.
        Array.Resize(arr, arr.Length + 1)
        arr(arr.Length - 1) = item
    End Sub
End Module
