' Maps a row of ClaimLnImageNameLink onto a serializable object. The row pairs a loss-notice
' master id, an image number and a name-address source id with a name id. Fields carry DataField
' for the table and DataMember for serialization. Getters return the field, and setters call the
' inherited SetFieldValue with the property name and True.
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace Objects.Claims.LossNotice

    ''' <summary>
    ''' Data is written and read under the contract name ClaimLossNoticeImageNameLink, so the class
    ''' can be renamed without changing it. The DataTable column list names the four columns held by
    ''' the fields below, in the same order they are declared.
    ''' </summary>
    <Serializable()>
    <System.Runtime.Serialization.DataContract(Name:="ClaimLossNoticeImageNameLink", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "ClaimLnImageNameLink", "", New String() {"claimlnmaster_id", "claimlnimage_num", "nameaddresssource_id", "name_id"})>
    Public Class LnImageNameLink
        Inherits InsObject

#Region "Class Members"

        <DataField("claimlnmaster_id")>
        <System.Runtime.Serialization.DataMember(Name:="ClaimLnMasterId", EmitDefaultValue:=False)>
        Protected m_ClaimLnMasterId As IdValue

        <DataField("claimlnimage_num")>
        <System.Runtime.Serialization.DataMember(Name:="ClaimLnImageNum", EmitDefaultValue:=False)>
        Protected m_ClaimLnImageNum As Integer

        ''' <summary>
        ''' EmitDefaultValue False keeps a NameAddressSourceId or NameId of 0 out of the serialized
        ''' data.
        ''' </summary>
        <DataField("nameaddresssource_id")>
        <System.Runtime.Serialization.DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)>
        Protected m_NameAddressSourceId As Integer

        <DataField("name_id")>
        <System.Runtime.Serialization.DataMember(Name:="NameId", EmitDefaultValue:=False)>
        Protected m_NameId As Integer

#End Region

#Region "Properties"

        Public Property ClaimLnMasterId As IdValue
            Get
                ' Can return Nothing, because this getter, unlike the one in LnMaster, does not
                ' create an IdValue.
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

        Public Property NameId As Integer
            Get
                Return m_NameId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_NameId, value, "NameId", True)
            End Set
        End Property

#End Region

    End Class

End Namespace
