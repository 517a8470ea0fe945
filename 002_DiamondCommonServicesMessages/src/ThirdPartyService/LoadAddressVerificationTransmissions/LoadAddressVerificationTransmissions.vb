' Defines the messages for loading address verification transmissions by policy ID, using plain
' auto-implemented properties with no data contract attributes.
Imports System.ServiceModel

Namespace ThirdPartyService.LoadAddressVerificationTransmissions

    Public Class RequestData
        Inherits RequestDataBase

        Public Property PolicyID As Integer

    End Class

    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The collection is not created by default, so it is Nothing until the service assigns
        ''' one.
        ''' </summary>
        Public Property AddressVerificationTransMissions As Objects.InsCollection(Of Objects.ThirdParty.PitneyBowes.AddressVerificationTransmission)

    End Class

    <MessageContract(WrapperName:="LoadAddressVerificationTransmissions.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadAddressVerificationTransmissions.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
