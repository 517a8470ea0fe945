' Describes one violation record: policy status and line-of-business ids, an override flag,
' violation and conviction dates, a description, a surcharge flag with a surcharge type id, and a
' source id. ViolationData keeps a list of these in AllViolationData. Every member declared here
' is written even at its default value, and each property simply stores or returns its protected
' field.
Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Enums

Namespace Objects
	<Serializable()> _
	<DataContract(Namespace:="http://www.ralrolor.example/common/objects/1.0")> _
	Public Class TotalViolationData
		Inherits InsObject

        ''' <summary>
        ''' The first three wire Names match those in TotalLossData, but the two classes are
        ''' separate contracts. A change to one does not carry over to the other.
        ''' </summary>
        <DataMember(Name:="PolicyStatusCodeId", EmitDefaultValue:=True)> _
        Protected m_PolicyStatusCodeId As Integer
        <DataMember(Name:="LobId", EmitDefaultValue:=True)> _
        Protected m_LobId As Integer
        <DataMember(Name:="OverrideIndicator", EmitDefaultValue:=True)> _
        Protected m_OverrideIndicator As Boolean
        ''' <summary>
        ''' ViolationDate and ConvictionDate are set independently. Nothing here requires the
        ''' conviction to fall on or after the violation.
        ''' </summary>
        <DataMember(Name:="ViolationDate", EmitDefaultValue:=True)> _
        Protected m_ViolationDate As InsDateTime
        <DataMember(Name:="ConvictionDate", EmitDefaultValue:=True)> _
        Protected m_ConvictionDate As InsDateTime
        <DataMember(Name:="Description", EmitDefaultValue:=True)> _
        Protected m_Description As String
        ''' <summary>
        ''' SurchargeIndicator and ViolationSurchargeTypeId are not tied together. A type id can be
        ''' stored while the flag is False, and both are written as given.
        ''' </summary>
        <DataMember(Name:="SurchargeIndicator", EmitDefaultValue:=True)> _
        Protected m_SurchargeIndicator As Boolean
        <DataMember(Name:="ViolationSurchargeTypeId", EmitDefaultValue:=True)> _
        Protected m_ViolationSurchargeTypeId As Integer
        <DataMember(Name:="ViolationSourceId", EmitDefaultValue:=True)> _
        Protected m_ViolationSourceId As Integer

        Public Property PolicyStatusCodeId As Integer
            Get
                Return m_PolicyStatusCodeId
            End Get
            Set(ByVal value As Integer)
                m_PolicyStatusCodeId = value
            End Set
        End Property

        Public Property LobId As Integer
            Get
                Return m_LobId
            End Get
            Set(ByVal value As Integer)
                m_LobId = value
            End Set
        End Property

        Public Property OverrideIndicator As Boolean
            Get
                Return m_OverrideIndicator
            End Get
            Set(ByVal value As Boolean)
                m_OverrideIndicator = value
            End Set
        End Property

        ''' <summary>
        ''' Returns the stored value as is. Unlike the lazy collection getters elsewhere, no default
        ''' instance is created here.
        ''' </summary>
        Public Property ViolationDate As InsDateTime
            Get
                Return m_ViolationDate
            End Get
            Set(ByVal value As InsDateTime)
                m_ViolationDate = value
            End Set
        End Property

        Public Property ConvictionDate As InsDateTime
            Get
                Return m_ConvictionDate
            End Get
            Set(ByVal value As InsDateTime)
                m_ConvictionDate = value
            End Set
        End Property

        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                m_Description = value
            End Set
        End Property

        Public Property SurchargeIndicator As Boolean
            Get
                Return m_SurchargeIndicator
            End Get
            Set(ByVal value As Boolean)
                m_SurchargeIndicator = value
            End Set
        End Property

        Public Property ViolationSurchargeTypeId As Integer
            Get
                Return m_ViolationSurchargeTypeId
            End Get
            Set(ByVal value As Integer)
                m_ViolationSurchargeTypeId = value
            End Set
        End Property

        Public Property ViolationSourceId As Integer
            Get
                Return m_ViolationSourceId
            End Get
            Set(ByVal value As Integer)
                m_ViolationSourceId = value
            End Set
        End Property
        ''' <summary>
        ''' Runs before the fields are written. Because it alters nothing, the output reflects the
        ''' properties' current values.
        ''' </summary>
        <OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

		End Sub

		<OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

		End Sub


		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

		End Sub

	End Class

End Namespace
