' Defines the messages for loading the secondary underwriters of one agency. The request carries
' an agency ID and the response returns a collection of AgencySecondaryUnderwriter objects. Both
' data classes are the type arguments of the generic request and response bases, under the
' LoadAgencySecondaryUnderwriter wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy.Agency

Namespace AdministrationService.LoadAgencySecondaryUnderwriter
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' An agency ID of 0 is the Integer default, so it is left out of the message and the
        ''' receiver sees 0.
        ''' </summary>
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> Private m_AgencyId As Integer

        Public Property AgencyId() As Integer
            Get
                Return Me.m_AgencyId
            End Get
            Set(value As Integer)
                Me.m_AgencyId = value
            End Set
        End Property
    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' With EmitDefaultValue off, a Nothing collection is not written, so a received response
        ''' may hold Nothing here until the getter runs.
        ''' </summary>
        <DataMember(Name:="AgencySecondaryUnderwriters", EmitDefaultValue:=False)> Private m_AgencySecondaryUnderwriters As InsCollection(Of AgencySecondaryUnderwriter)
        Public Property AgencySecondaryUnderwriters() As InsCollection(Of AgencySecondaryUnderwriter)
            Get
                ' Creates an empty collection on first read and stores it on the field, so the
                ' getter does not return Nothing. For example, a response that arrived without the
                ' element returns a zero-item collection, and from then on that same collection is
                ' returned and, being non-Nothing, is written if the object is serialized again.
                If (Me.m_AgencySecondaryUnderwriters Is Nothing) Then
                    Me.m_AgencySecondaryUnderwriters = New InsCollection(Of AgencySecondaryUnderwriter)
                End If
                Return Me.m_AgencySecondaryUnderwriters
            End Get
            Set(ByVal Value As InsCollection(Of AgencySecondaryUnderwriter))
                ' Unlike the plain assignments elsewhere in these messages, the setter goes
                ' through the inherited SetFieldValue, passing the field by reference together
                ' with the property name as a string and False.
                Me.SetFieldValue(Of InsCollection(Of AgencySecondaryUnderwriter))(Me.m_AgencySecondaryUnderwriters, Value, "AgencySecondaryUnderwriters", False)
            End Set
        End Property
    End Class

    'Declares the message body for the request message
    <MessageContract(WrapperName:="LoadAgencySecondaryUnderwriter.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadAgencySecondaryUnderwriter.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
