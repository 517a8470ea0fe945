' Defines the messages for saving agency line-of-business records: the caller adds
' CompanyStateLOBAgency items to RequestData.AgencyLobs, sends them in Request, and gets a
' collection of the same type back in ResponseData inside Response. Both collections are exposed
' through read-only properties that create the collection on first read. Callers therefore add to
' the returned collection rather than replacing it.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.SaveAgencyLOB

    <DataContract(), KnownType(GetType(CompanyStateLOBAgency))>
    Public Class RequestData : Inherits RequestDataBase

#Region "Datamembers"
        ''' <summary>
        ''' Serialized under the name SaveAgencyLOB, while the response uses AgencyLobs, and each
        ''' name must match what the other end expects. The field stays Nothing until the getter
        ''' first runs, so an untouched collection is omitted from the message.
        ''' </summary>
        <DataMember(Name:="SaveAgencyLOB", EmitDefaultValue:=False)>
        Private m_AgencyLobs As InsCollection(Of CompanyStateLOBAgency)
#End Region


#Region "Properties"
        ''' <summary>
        ''' Creates an empty collection when the field is Nothing, whether it was never touched or
        ''' was missing from an incoming message, so this never returns Nothing.
        ''' </summary>
        Public ReadOnly Property AgencyLobs() As InsCollection(Of CompanyStateLOBAgency)
            Get
                If m_AgencyLobs Is Nothing Then
                    m_AgencyLobs = New InsCollection(Of CompanyStateLOBAgency)
                End If
                Return m_AgencyLobs
            End Get
        End Property
#End Region


#Region " DataContract "


        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub
#End Region
    End Class


    <DataContract(), KnownType(GetType(CompanyStateLOBAgency))>
    Public Class ResponseData : Inherits ResponseDataBase

#Region "Datamembers"
        <DataMember(Name:="AgencyLobs", EmitDefaultValue:=False)>
        Private m_AgencyLobs As InsCollection(Of CompanyStateLOBAgency)
#End Region


#Region "Properties"
        ''' <summary>
        ''' Uses the same lazy creation as the request: on the receiving side an omitted collection
        ''' still reads as empty rather than Nothing.
        ''' </summary>
        Public ReadOnly Property AgencyLobs() As InsCollection(Of CompanyStateLOBAgency)
            Get
                If m_AgencyLobs Is Nothing Then
                    m_AgencyLobs = New InsCollection(Of CompanyStateLOBAgency)
                End If
                Return m_AgencyLobs
            End Get
        End Property
#End Region


#Region " DataContract "


        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub
#End Region
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="SaveAgencyLOB.Request")>
    Public Class Request : Inherits RequestBase(Of RequestData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="SaveAgencyLOB.Response")>
    Public Class Response : Inherits ResponseBase(Of ResponseData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class
End Namespace
