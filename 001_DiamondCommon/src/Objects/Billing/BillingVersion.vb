' Carries four Integer identifiers (CompanyId, PolicyImageNum, CompanyStateLobId and
' PolicyTermTypeId) as a serializable data contract derived from InsObject. Each property's setter
' hands the backing field, the new value and the property's own name to SetFieldValue instead of
' assigning the field directly.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Billing

    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> <Serializable()> _
    Public Class BillingVersion
        Inherits InsObject

#Region " Data Elements "

        ''' <summary>
        ''' Every field here pairs a DataField name, with True as its second argument, with a
        ''' DataMember name. Because EmitDefaultValue is False, an id of 0 is not written at all,
        ''' and the receiver reads it back as 0 from the field default.
        ''' </summary>
        <DataField("company_id", True)> <DataMember(EmitDefaultValue:=False, Name:="CompanyId")> Protected m_CompanyId As Integer
        <DataField("policyimage_num", True)> <DataMember(EmitDefaultValue:=False, Name:="PolicyImageNum")> Protected m_PolicyImageNum As Integer
        <DataField("companystatelob_id", True)> <DataMember(EmitDefaultValue:=False, Name:="CompanyStateLobId")> Protected m_CompanyStateLobId As Integer
        <DataField("policytermtype_id", True)> <DataMember(EmitDefaultValue:=False, Name:="PolicyTermTypeId")> Protected m_PolicyTermTypeId As Integer

#End Region

#Region " Public Properties "

        Public Property CompanyId() As Integer

            Get
                Return m_CompanyId
            End Get
            Set(pValue As Integer)
                SetFieldValue(m_CompanyId, pValue, NameOf(CompanyId), True)
            End Set

        End Property


        Public Property PolicyImageNum() As Integer

            Get
                Return m_PolicyImageNum
            End Get
            Set(pValue As Integer)
                SetFieldValue(m_PolicyImageNum, pValue, NameOf(PolicyImageNum), True)
            End Set

        End Property

        Public Property CompanyStateLobId() As Integer

            Get
                Return m_CompanyStateLobId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_CompanyStateLobId, Value, NameOf(CompanyStateLobId), True)
            End Set

        End Property

        Public Property PolicyTermTypeId() As Integer

            Get
                Return m_PolicyTermTypeId
            End Get
            Set(Value As Integer)
                SetFieldValue(m_PolicyTermTypeId, Value, NameOf(PolicyTermTypeId), True)
            End Set

        End Property

#End Region

    End Class

End Namespace
