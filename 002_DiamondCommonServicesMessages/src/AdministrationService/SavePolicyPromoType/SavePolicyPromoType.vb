' Declares the messages for a save call that sends one whole PolicyPromoType object and gets back
' a Success flag. RequestData is wrapped by Request for sending, and ResponseData holds only the
' flag.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.StaticDataManager.Objects.SystemData

Namespace AdministrationService.SavePolicyPromoType

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The whole PolicyPromoType object is serialized as one member. If it is Nothing, the
        ''' element is left out and the service receives Nothing.
        ''' </summary>
        <DataMember(Name:="PolicyPromoType", EmitDefaultValue:=False)>
        Private m_PolicyPromoType As PolicyPromoType

        Public Property PolicyPromoType As PolicyPromoType
            Get
                Return m_PolicyPromoType
            End Get
            Set(value As PolicyPromoType)
                m_PolicyPromoType = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' KnownType lists PolicyPromoType for the serializer when it handles this response type.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(PolicyPromoType))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Omitted when False, so the caller cannot tell a failed save from a flag never set.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' RequestData is named here without namespace qualification and resolves to the RequestData
    ''' declared above in this namespace.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="SavePolicyPromoType.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

End Namespace
