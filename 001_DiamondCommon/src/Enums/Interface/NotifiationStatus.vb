' Tracks a notification's processing state. NA is 0, the value any unset field holds, and each
' EnumMember text mirrors its member's integer.
Option Strict On
Option Explicit On

Imports System.Runtime.Serialization

Namespace Enums.Interface
Public Enum NotifiationStatus
    <EnumMember([Value]:="0")>
    NA = 0

    <EnumMember([Value]:="1")>
    Queued = 1
    <EnumMember([Value]:="2")>
    Processed = 2
    <EnumMember([Value]:="3")>
    Errored = 3
    <EnumMember([Value]:="4")>
    Rejected = 4
    <EnumMember([Value]:="5")>
    SkippedOptedout = 5
End Enum
End Namespace
