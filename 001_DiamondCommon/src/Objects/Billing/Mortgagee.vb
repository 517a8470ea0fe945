' Extends Entity with two additional-interest values for a billing mortgagee. Each is a Protected
' Int32 field with a DataMember wire name and a DataField column name, exposed through a property
' whose setter calls the inherited SetFieldValue. The class has no serialization callbacks, so
' both values rely on EmitDefaultValue:=False alone: 0 is not written and reads back as 0.
Imports System.Runtime.Serialization

Namespace Objects.Billing
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class Mortgagee
        Inherits Entity

#Region "Fields"

        ''' <summary>
        ''' Both fields pass True as the second DataField argument. Each attribute sits on the same
        ''' line as its field, so the attribute and the field must be moved or edited together.
        ''' </summary>
        <DataMember(Name:="AdditionalInterestNum", EmitDefaultValue:=False)>
        <Attributes.DataField("additionalinterest_num", True)> Protected m_AdditionalInterestNum As Int32
        <DataMember(Name:="AdditionalInterestListId", EmitDefaultValue:=False)>
        <Attributes.DataField("additionalinterestlist_id", True)> Protected m_AdditionalInterestListId As Int32

#End Region

#Region "Constructor"

#End Region

#Region "Properties"

        ''' <summary>
        ''' Field that represents billingmortgageeinfo.additionalinterest_num
        ''' </summary>
        ''' <value>The billingmortgageeinfo.additionalinterest_num value</value>
        ''' <returns>The billingmortgageeinfo.additionalinterest_num value</returns>
        Public Property AdditionalInterestNum() As Int32
            Get
                Return m_AdditionalInterestNum
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue(m_AdditionalInterestNum, Value, "AdditionalInterestNum")
            End Set
        End Property

        ''' <summary>
        ''' Field that represents billingmortgageeinfo.additionalinterestlist_id
        ''' </summary>
        ''' <value>The billingmortgageeinfo.additionalinterestlist_id value</value>
        ''' <returns>The billingmortgageeinfo.additionalinterestlist_id value</returns>
        Public Property AdditionalInterestListId() As Int32
            Get
                Return m_AdditionalInterestListId
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue(m_AdditionalInterestListId, Value, "AdditionalInterestListId")
            End Set
        End Property

#End Region

#Region "Methods"

#End Region

    End Class
End Namespace
