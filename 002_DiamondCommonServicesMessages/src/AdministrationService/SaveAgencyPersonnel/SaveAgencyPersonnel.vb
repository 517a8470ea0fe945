' Defines the messages for saving agency personnel. The request carries a user id, one
' AgencyPersonnel object and an Integer ASRorUW value. The response returns AssignedStatus and a
' collection of AgencyPersonnel. Both data classes create their object or collection in the
' constructor, so a sender starts with a non-Nothing value to fill.
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Namespace AdministrationService.SaveAgencyPersonnel
    
    <DataContract()> _
    Public Class RequestData : Inherits RequestDataBase
        <DataMember(Name:="UserID", EmitDefaultValue:=False)> _
            Private m_UserID As Integer
        ''' <summary>
        ''' The request and the response both use the wire name "SaveAgencyPersonnel", but here it
        ''' holds a single object and in the response a collection. The two belong to separate
        ''' contracts, so the names do not clash.
        ''' </summary>
        <DataMember(Name:="SaveAgencyPersonnel", EmitDefaultValue:=False)> _
            Private m_SaveAgencyPersonnel As Objects.Policy.Agency.AgencyPersonnel
        ''' <summary>
        ''' The wire name "ASRorUW" differs from the field name, and only the DataMember Name
        ''' matters to the contract. The value is an Integer, so 0 is omitted and read back as 0.
        ''' </summary>
        <DataMember(Name:="ASRorUW", EmitDefaultValue:=False)> _
            Private m_bASRorUW As Integer


        Public Property UserID() As Integer
            Get
                Return m_UserID
            End Get
            Set(ByVal value As Integer)
                m_UserID = value
            End Set
        End Property

        Public Property SaveAgencyPersonnel() As Objects.Policy.Agency.AgencyPersonnel
            Get
                Return m_SaveAgencyPersonnel
            End Get
            Set(ByVal value As Objects.Policy.Agency.AgencyPersonnel)
                m_SaveAgencyPersonnel = value
            End Set
        End Property

        Public Property ASRorUW() As Integer
            Get
                Return m_bASRorUW
            End Get
            Set(ByVal value As Integer)
                m_bASRorUW = value
            End Set
        End Property

        ''' <summary>
        ''' The DataContractSerializer skips this constructor when it reads, so a received request
        ''' without the SaveAgencyPersonnel element has Nothing in that field.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            m_SaveAgencyPersonnel = New Objects.Policy.Agency.AgencyPersonnel
        End Sub
    End Class

    ''' <summary>
    ''' AgencyPersonnel is registered as a known type for the elements of the response collection.
    ''' </summary>
    <DataContract(), KnownType(GetType(Objects.Policy.Agency.AgencyPersonnel))> _
    Public Class ResponseData : Inherits ResponseDataBase
        <DataMember(Name:="AssignedStatus", EmitDefaultValue:=False)> _
            Private m_AssignedStatus As Boolean
        <DataMember(Name:="SaveAgencyPersonnel", EmitDefaultValue:=False)> _
            Private m_SaveAgencyPersonnel As InsCollection(Of Objects.Policy.Agency.AgencyPersonnel)

        Public Property AssignedStatus() As Boolean
            Get
                Return m_AssignedStatus
            End Get
            Set(ByVal value As Boolean)
                m_AssignedStatus = value
            End Set
        End Property

        Public Property SaveAgencyPersonnel() As InsCollection(Of Objects.Policy.Agency.AgencyPersonnel)
            Get
                Return m_SaveAgencyPersonnel
            End Get
            Set(ByVal value As InsCollection(Of Objects.Policy.Agency.AgencyPersonnel))
                m_SaveAgencyPersonnel = value
            End Set
        End Property

        ''' <summary>
        ''' Because the collection starts out empty rather than Nothing, a sender always writes the
        ''' element unless a caller sets it to Nothing. A receiver whose message lacks the element
        ''' gets Nothing, because this constructor is not run on deserialization.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            m_SaveAgencyPersonnel = New InsCollection(Of Objects.Policy.Agency.AgencyPersonnel)
        End Sub

        ''' <summary>
        ''' These hooks have empty bodies and leave the response unchanged around serialization.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
    End Class
    
    <System.ServiceModel.MessageContract(WrapperName:="SaveAgencyPersonnel.Request")> _
    Public Class Request : Inherits RequestBase(Of RequestData)
    End Class
    <System.ServiceModel.MessageContract(WrapperName:="SaveAgencyPersonnel.Response")> _
    Public Class Response : Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
