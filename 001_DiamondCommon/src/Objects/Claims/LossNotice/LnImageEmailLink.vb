' Maps a row of ClaimLnImageEmailLink onto a serializable object, using the same field, attribute
' and property pattern as the address link class. The row links a loss-notice master id, an image
' number and a name-address source id to an email id. Reads return the field, and writes go
' through the inherited SetFieldValue with the property name and True.
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace Objects.Claims.LossNotice

    ''' <summary>
    ''' DataContract is given no Name, so the contract name defaults to the class name
    ''' LnImageEmailLink, and renaming the class changes the serialized name.
    ''' </summary>
    <Serializable()>
    <System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "ClaimLnImageEmailLink", "", New String() {"claimlnmaster_id", "claimlnimage_num", "nameaddresssource_id", "email_id"})>
    Public Class LnImageEmailLink
        Inherits InsObject

#Region "Class Members"

        <DataField("claimlnmaster_id")>
        <System.Runtime.Serialization.DataMember(Name:="ClaimLnMasterId", EmitDefaultValue:=False)>
        Protected m_ClaimLnMasterId As IdValue

        <DataField("claimlnimage_num")>
        <System.Runtime.Serialization.DataMember(Name:="ClaimLnImageNum", EmitDefaultValue:=False)>
        Protected m_ClaimLnImageNum As Integer

        <DataField("nameaddresssource_id")>
        <System.Runtime.Serialization.DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)>
        Protected m_NameAddressSourceId As Integer

        ''' <summary>
        ''' With EmitDefaultValue False, an EmailId of 0 is left out of the serialized data and
        ''' reads back as 0.
        ''' </summary>
        <DataField("email_id")>
        <System.Runtime.Serialization.DataMember(Name:="EmailId", EmitDefaultValue:=False)>
        Protected m_EmailId As Integer

#End Region

#Region "Properties"

        Public Property ClaimLnMasterId As IdValue
            Get
                ' No IdValue is created on read, so this returns Nothing until the field is
                ' assigned, unlike LnMaster.ClaimLnMasterId.
                Return m_ClaimLnMasterId
            End Get
            Set(value As IdValue)
                Me.SetFieldValue(m_ClaimLnMasterId, value, "ClaimLnMasterId", True)
            End Set
        End Property

        Public Property ClaimLnImageNum As Integer
            Get
                Return m_ClaimLnImageNum
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_ClaimLnImageNum, value, "ClaimLnImageNum", True)
            End Set
        End Property

        Public Property NameAddressSourceId As Integer
            Get
                Return m_NameAddressSourceId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_NameAddressSourceId, value, "NameAddressSourceId", True)
            End Set
        End Property

        Public Property EmailId As Integer
            Get
                Return m_EmailId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_EmailId, value, "EmailId", True)
            End Set
        End Property

#End Region

    End Class

End Namespace
