' Holds the request body for the DeleteOtherCarrierFromAgency operation. It identifies its target
' by an agency ID and a name ID, both Integer, and each is omitted from the message when it is 0.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Messages

Namespace AdministrationService.DeleteOtherCarrierFromAgency
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> _
            Private m_AgencyId As Integer

        Public Property AgencyId() As Integer
            Get
                Return m_AgencyId
            End Get
            Set(ByVal Value As Integer)
                m_AgencyId = Value
            End Set
        End Property

        ''' <summary>
        ''' The value travels under the wire name NameId through the private field. The property
        ''' takes no part in serialization.
        ''' </summary>
        <DataMember(Name:="NameId", EmitDefaultValue:=False)> _
         Private m_NameId As Integer

        Public Property NameId() As Integer
            Get
                Return m_NameId
            End Get
            Set(ByVal Value As Integer)
                m_NameId = Value
            End Set
        End Property

        Public Sub New()
            MyBase.new()
        End Sub
    End Class
End Namespace
