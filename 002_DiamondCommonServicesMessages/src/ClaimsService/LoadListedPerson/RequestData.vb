' Selects listed persons by policy id, policy image number, package part number, claim control id
' and policy type id. All five are integers serialized straight from their fields and dropped from
' the message when zero, so zero acts as "not supplied" for each.
Imports System.Runtime.Serialization

Namespace ClaimsService.LoadListedPerson
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase
#Region " Local Fields "
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer

        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Integer

        ''' <summary>
        ''' A package part number of 0 is not sent, and the receiver reads 0 anyway, so an explicit
        ''' zero and an unset value arrive alike.
        ''' </summary>
        <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)>
        Private m_PackagePartNum As Integer

        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
        Private m_ClaimControlId As Integer

        <DataMember(Name:="PolicyTypeId", EmitDefaultValue:=False)> _
        Private m_PolicyTypeId As Integer

#End Region

#Region " Properties "
        ''' <summary>
        ''' These properties only pass values through to the fields with no validation. The
        ''' serializer uses the fields directly and bypasses the properties.
        ''' </summary>
        Public Property PolicyId() As Integer
            Get
                Return Me.m_PolicyId
            End Get
            Set(ByVal Value As Integer)
                Me.m_PolicyId = Value
            End Set
        End Property

        Public Property PolicyImageNum() As Integer
            Get
                Return Me.m_PolicyImageNum
            End Get
            Set(ByVal Value As Integer)
                Me.m_PolicyImageNum = Value
            End Set
        End Property

        Public Property PackagePartNum() As Integer
            Get
                Return Me.m_PackagePartNum
            End Get
            Set(ByVal Value As Integer)
                Me.m_PackagePartNum = Value
            End Set
        End Property

        Public Property ClaimControlId As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(value As Integer)
                m_ClaimControlId = value
            End Set
        End Property

        Public Property PolicyTypeId As Integer
            Get
                Return m_PolicyTypeId
            End Get
            Set(ByVal value As Integer)
                m_PolicyTypeId = value
            End Set
        End Property

#End Region


    End Class
End Namespace
