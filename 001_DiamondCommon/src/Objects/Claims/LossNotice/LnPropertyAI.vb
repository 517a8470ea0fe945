' Describes one additional interest on a loss-notice property, adding the property number and the
' interest's own number to what LnAI supplies. It maps to the ClaimLnPropertyAI table, and the
' Entity attribute names its name, address, phone and email link tables.
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace Objects.Claims.LossNotice

    ''' <summary>
    ''' The DataTable column list also names claimlnmaster_id and claimlnimage_num, which are not
    ''' declared in this class.
    ''' </summary>
    <Serializable()>
    <System.Runtime.Serialization.DataContract(Name:="ClaimLossNoticePropertyAdditionalInterest", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "ClaimLnPropertyAI", "", New String() {"claimlnmaster_id", "claimlnimage_num", "claimlnproperty_num", "claimlnpropertyai_num"})>
    <Entity("ClaimLnPropertyAINameLink", "ClaimLnPropertyAIAddressLink", "ClaimLnPropertyAIPhoneLink", "ClaimLnPropertyAIEmailLink", True, False, False, False, False)>
    Public Class LnPropertyAI

        Inherits LnAI

#Region "Class Members"

        <DataField("claimlnproperty_num")>
        <System.Runtime.Serialization.DataMember(Name:="ClaimLnPropertyNum", EmitDefaultValue:=False)>
        Protected m_ClaimLnPropertyNum As Integer

        <DataField("claimlnpropertyai_num")>
        <System.Runtime.Serialization.DataMember(Name:="ClaimLnPropertyAINum", EmitDefaultValue:=False)>
        Protected m_ClaimLnPropertyAINum As Integer

#End Region

#Region "Properties"

        Public Property ClaimLnPropertyNum As Integer
            Get
                Return m_ClaimLnPropertyNum
            End Get
            Set(value As Integer)
                ' Both setters assign the field directly rather than through SetFieldValue as the
                ' link classes do.
                m_ClaimLnPropertyNum = value
            End Set
        End Property

        Public Property ClaimLnPropertyAINum As Integer
            Get
                Return m_ClaimLnPropertyAINum
            End Get
            Set(value As Integer)
                m_ClaimLnPropertyAINum = value
            End Set
        End Property

#End Region

    End Class

End Namespace
