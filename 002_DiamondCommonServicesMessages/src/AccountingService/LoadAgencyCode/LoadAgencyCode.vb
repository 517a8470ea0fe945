' Defines the load-agency-code messages. The request sends one agency id, and the response returns
' an InsCollection of LoadAgencyCode objects under the wire name agencyCode. Request and Response
' are the WCF message contracts around the two data classes.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects


Namespace AccountingService.LoadAgencyCode
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The wire names here begin with a lower-case letter, and XML element names are
        ''' case-sensitive. A client that sends AgencyId would therefore not fill this field, which
        ''' would stay 0.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="agencyId")>
        Private m_agencyId As Integer

        Public Sub New()
        End Sub

        Public Property agencyId() As Integer
            Get
                Return m_agencyId
            End Get
            Set(ByVal value As Integer)
                m_agencyId = value
            End Set
        End Property

    End Class

    <DataContract()>
    <KnownType(GetType(Accounting.LoadAgencyCode))>
    Public Class ResponseData
        Inherits ResponseDataBase


        <DataMember(EmitDefaultValue:=False, Name:="agencyCode")>
        Private m_agencyCode As InsCollection(Of Accounting.LoadAgencyCode)

        Public Sub New()
        End Sub

        ''' <summary>
        ''' The getter returns the field unchanged. agencyCode is Nothing until it is set, and also
        ''' after a response whose sender left it Nothing.
        ''' </summary>
        Public Property agencyCode() As InsCollection(Of Accounting.LoadAgencyCode)
            Get
                Return m_agencyCode
            End Get
            Set(ByVal value As InsCollection(Of Accounting.LoadAgencyCode))
                m_agencyCode = value
            End Set
        End Property

#Region "OnSerializing/OnSerialized/OnDeserialized Methods"

        ''' <summary>
        ''' Called before writing. The empty body leaves the collection exactly as assigned,
        ''' including Nothing, which is then omitted.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            'Can be used to prepare the object for Serializing.
        End Sub


        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            'Can be used to clean up/reset any object's state after it has been serialized (if needed).
        End Sub

        ''' <summary>
        ''' Called after reading. It does not replace a missing agencyCode with an empty collection,
        ''' so callers still need to check for Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            'Can be used to initialize values to members, objects that were not Serialized.
        End Sub
#End Region


    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadAgencyCode.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)


        Public Sub New()
        End Sub

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadAgencyCode.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)


        Public Sub New()
        End Sub

    End Class

End Namespace
