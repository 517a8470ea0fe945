' Result of an auto info order: the transmissions produced, the resulting policy image, a
' ServiceFailure flag, and collections of accident violations, driver license number updates and
' loss history. Each collection property creates an empty collection on first read, so these
' getters never return Nothing; the image has no such default. Serialization reads the private
' fields, so a collection that was never read or set is left out, while one that was read is sent
' even when empty.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects.ThirdParty

Namespace ThirdPartyService.OrderAutoInfo

    ''' <summary>
    ''' The known types cover the transmission, image, accident violation and loss history types
    ''' carried by the members.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute()>
    <System.Runtime.Serialization.KnownType(GetType(Objects.ThirdParty.AutoInfoTransmission))>
    <System.Runtime.Serialization.KnownType(GetType(Objects.Policy.Image))>
    <System.Runtime.Serialization.KnownType(GetType(Objects.Policy.AccidentViolation))>
    <System.Runtime.Serialization.KnownType(GetType(Objects.Policy.LossHistory))>
    Public Class ResponseData
        Inherits ResponseDataBase

        <System.Runtime.Serialization.DataMemberAttribute(Name:="AutoInfoTransmissions", EmitDefaultValue:=False)>
        Private m_AutoInfoTransmissions As Objects.InsCollection(Of Objects.ThirdParty.AutoInfoTransmission)
        Public Property AutoInfoTransmissions() As Objects.InsCollection(Of Objects.ThirdParty.AutoInfoTransmission)
            Get
                ' With lazy creation, a caller can add to AutoInfoTransmissions right away, and
                ' the first read fixes an empty collection in the field.
                If m_AutoInfoTransmissions Is Nothing Then m_AutoInfoTransmissions = New Objects.InsCollection(Of Objects.ThirdParty.AutoInfoTransmission)
                Return m_AutoInfoTransmissions
            End Get
            Set(value As Objects.InsCollection(Of Objects.ThirdParty.AutoInfoTransmission))
                ' Stored through the inherited SetFieldValue, as are AccidentViolations and
                ' LossHistory; only DriverLicenseNumbers assigns its field directly.
                SetFieldValue(m_AutoInfoTransmissions, value, "AutoInfoTransmissions", False)
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Name:="PolicyImage", EmitDefaultValue:=False)>
        Private m_PolicyImage As Objects.Policy.Image
        ''' <summary>
        ''' There is no lazy default: the image is Nothing until set and is omitted from the message
        ''' while it stays Nothing.
        ''' </summary>
        Public Property PolicyImage() As Objects.Policy.Image
            Get
                Return m_PolicyImage
            End Get
            Set(ByVal value As Objects.Policy.Image)
                m_PolicyImage = value
            End Set
        End Property

        ''' <summary>
        ''' A False ServiceFailure is not written and reads back as False on the receiver, so only a
        ''' failure is visible on the wire.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="ServiceFailure", EmitDefaultValue:=False)>
        Private m_ServiceFailure As Boolean
        Public Property ServiceFailure() As Boolean
            Get
                Return m_ServiceFailure
            End Get
            Set(ByVal value As Boolean)
                m_ServiceFailure = value
            End Set
        End Property

        <DataMember(Name:="AccidentViolations", EmitDefaultValue:=False)>
        Private m_AccidentViolations As Objects.InsCollection(Of Objects.Policy.AccidentViolation)
        Public Property AccidentViolations() As Objects.InsCollection(Of Objects.Policy.AccidentViolation)
            Get
                If m_AccidentViolations Is Nothing Then m_AccidentViolations = New Objects.InsCollection(Of Objects.Policy.AccidentViolation)
                Return m_AccidentViolations
            End Get
            Set(value As Objects.InsCollection(Of Objects.Policy.AccidentViolation))
                SetFieldValue(m_AccidentViolations, value, "AccidentViolations", False)
            End Set
        End Property

        ''' <summary>
        ''' The element type is DriverLicenseNumberUpdates from the OrderMvr namespace, not a Policy
        ''' object.
        ''' </summary>
        <DataMember(Name:="DriverLicenseNumbers", EmitDefaultValue:=False)>
        Private m_DriverLicenseNumbers As Objects.InsCollection(Of ThirdPartyService.OrderMvr.DriverLicenseNumberUpdates)
        Public Property DriverLicenseNumbers() As Objects.InsCollection(Of ThirdPartyService.OrderMvr.DriverLicenseNumberUpdates)
            Get
                If m_DriverLicenseNumbers Is Nothing Then m_DriverLicenseNumbers = New Objects.InsCollection(Of ThirdPartyService.OrderMvr.DriverLicenseNumberUpdates)
                Return m_DriverLicenseNumbers
            End Get
            Set(value As Objects.InsCollection(Of ThirdPartyService.OrderMvr.DriverLicenseNumberUpdates))
                ' A direct store without SetFieldValue. Assigning Nothing is allowed, and the next
                ' read replaces it with a new empty collection.
                m_DriverLicenseNumbers = value
            End Set
        End Property

        <DataMember(Name:="LossHistory", EmitDefaultValue:=False)>
        Private m_LossHistory As Objects.InsCollection(Of Objects.Policy.LossHistory)
        Public Property LossHistory() As Objects.InsCollection(Of Objects.Policy.LossHistory)
            Get
                If m_LossHistory Is Nothing Then m_LossHistory = New Objects.InsCollection(Of Objects.Policy.LossHistory)
                Return m_LossHistory
            End Get
            Set(value As Objects.InsCollection(Of Objects.Policy.LossHistory))
                SetFieldValue(m_LossHistory, value, "LossHistory", False)
            End Set
        End Property

#Region " Serialization Methods "
        ' These methods provide a hook to control what values get serialized
        ' Optionally, these can be removed and the class will serialize normally

        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
        End Sub

        ''' <summary>
        ''' The hooks are empty, so nothing normalizes these collections before or after writing,
        ''' and an empty one is sent as it is.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
        End Sub

#End Region

    End Class
End Namespace
