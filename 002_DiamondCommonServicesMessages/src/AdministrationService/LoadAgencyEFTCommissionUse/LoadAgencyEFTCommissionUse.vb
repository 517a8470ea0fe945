Imports System
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AdministrationService.LoadAgencyEFTCommissionUse

    ''' <summary>
    ''' This class inherits from the RequestDataBase and represents the data
    ''' to be processed during a given message requested in the AdministrationService.
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' An AgencyId of 0 is omitted and arrives as 0.
        ''' </summary>
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)>
        Private m_AgencyId As Integer

#Region "Properties"
        Public Property AgencyId() As Integer
            Get
                Return m_AgencyId
            End Get
            Set(ByVal value As Integer)
                m_AgencyId = value
            End Set
        End Property
#End Region

#Region "Methods"

#End Region

#Region "Constructor"

#End Region

    End Class

    ''' <summary>
    ''' This class inherits from the ResponseDataBase and represents the data
    ''' to be returned during a given message requested in the AdministrationService.
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is not written, so a receiver cannot tell a False result from an absent one.
        ''' </summary>
        <DataMember(Name:="EFTCommission", EmitDefaultValue:=False)>
        Private m_EFTCommission As Boolean

#Region "Properties"
        Public Property EFTCommission() As Boolean
            Get
                Return m_EFTCommission
            End Get
            Set(ByVal value As Boolean)
                m_EFTCommission = value
            End Set
        End Property
#End Region

#Region "Methods"

        ''' <summary>
        ''' The serializer calls this before writing, and it is currently empty. It must keep the
        ''' Sub form with one StreamingContext parameter.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)


        End Sub


        ''' <summary>
        ''' Called after writing, and it is currently empty.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub


        ''' <summary>
        ''' Called after reading, when all members are set. This is the place for defaults, because
        ''' constructors are skipped.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub
#End Region

#Region "Constructor"

#End Region

    End Class

    <MessageContract(WrapperName:="LoadAgencyEFTCommissionUse.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadAgencyEFTCommissionUse.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
