''' <summary>
''' Base class of VersionInfoEvent. Nothing reads a member of an event through it, so it declares
''' none.
''' </summary>
Class SerialEvent

End Class
