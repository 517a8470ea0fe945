' Extends the e-sign base request with reminder settings, an enabled flag plus a delay and a
' frequency both held as strings, and extends the base response with a flag telling whether the
' correction succeeded.
Imports System.Runtime.Serialization

Namespace ThirdPartyService.ESign.API.RemindersCorrection

    <DataContract()>
    Public Class RequestData
        Inherits Diamond.Common.Services.Messages.ThirdPartyService.ESign.API.Base.RequestData

        ''' <summary>
        ''' False is left out of the message, so a disabled reminder and an unstated one look the
        ''' same to the receiver.
        ''' </summary>
        <DataMember(Name:="ReminderEnabled", EmitDefaultValue:=False)>
        Public Property ReminderEnabled As Boolean

        <DataMember(Name:="ReminderDelay", EmitDefaultValue:=False)>
        Public Property ReminderDelay As String

        <DataMember(Name:="ReminderFrequency", EmitDefaultValue:=False)>
        Public Property ReminderFrequency As String

        ''' <summary>
        ''' Starts both strings as String.Empty for objects built in code; a deserialized object
        ''' skips this constructor, so a delay or frequency absent from the message reads as
        ''' Nothing. Empty strings are still sent, since only Nothing counts as the default.
        ''' </summary>
        Public Sub New()

            Me.ReminderDelay = String.Empty
            Me.ReminderFrequency = String.Empty

        End Sub

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ThirdPartyService.ESign.API.Base.ResponseData

        <DataMember(Name:="CorrectionSucceeded", EmitDefaultValue:=False)>
        Public Property CorrectionSucceeded As Boolean

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <MessageContract(WrapperName:="ESign.API.RemindersCorrection.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <MessageContract(WrapperName:="ESign.API.RemindersCorrection.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

End Namespace
