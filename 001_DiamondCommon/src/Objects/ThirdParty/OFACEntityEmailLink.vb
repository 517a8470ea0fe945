' Represents one link row that pairs an OFAC entity id with an email id as a serializable data
' object. Both columns are named together in the DataTable attribute, and each property write goes
' through the inherited SetFieldValue.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.ThirdParty

    <Serializable>
    <DataContract(Name:="OFACEntityEmailLink", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "OFACEntityEmailLink", "", {"ofacentity_id", "email_id"})>
    Public Class OFACEntityEmailLink
        Inherits InsObject

#Region "Private Members"

        <DataField("ofacentity_id")>
        <DataMember(EmitDefaultValue:=False, Name:="OFACEntityId")>
        Protected m_OFACEntityId As Int32

        ''' <summary>
        ''' With EmitDefaultValue:=False, an id of 0 is left out of the serialized data and reads
        ''' back as 0, since 0 is the Int32 default.
        ''' </summary>
        <DataField("email_id")>
        <DataMember(EmitDefaultValue:=False, Name:="EmailId")>
        Protected m_EmailId As Int32

#End Region

#Region "Contructors"


        Sub New()
        End Sub

#End Region

#Region "Public Properties"

        Public Property OFACEntityId As Int32
            Get
                Return Me.m_OFACEntityId
            End Get
            Set(ByVal value As Int32)
                Me.SetFieldValue(Of Int32)(Me.m_OFACEntityId, value, "OFACEntityId")
            End Set
        End Property

        Public Property EmailId As Int32
            Get
                Return Me.m_EmailId
            End Get
            Set(ByVal value As Int32)
                Me.SetFieldValue(Of Int32)(Me.m_EmailId, value, "EmailId")
            End Set
        End Property

#End Region

    End Class
End Namespace
