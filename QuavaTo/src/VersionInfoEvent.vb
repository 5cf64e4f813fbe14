' Event class adding no members, only a distinct type derived from SerialEvent.
Imports System.Numerics
Imports Common

Class VersionInfoEvent
    Inherits SerialEvent

End Class
