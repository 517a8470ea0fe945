' Holds six lists of DeductibleDetail, one per deductible kind: comprehensive, collision, all
' other perils, and three whose names carry an MI prefix. Each list is stored in a protected field
' that is serialized under an explicit name and omitted when Nothing. Each public getter
' substitutes a new empty InsCollection for Nothing before returning it. Callers can therefore
' work with a list straight through its property without first assigning one.
Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Enums

Namespace Objects
	<Serializable()> _
	<DataContract(Namespace:="http://www.ralrolor.example/common/objects/1.0")> _
	Partial Public Class DeductibleData
		Inherits InsObject


        ''' <summary>
        ''' The Name string, not the field or property name, is the element name on the wire.
        ''' Renaming m_ComprehensiveDeductibles is harmless, but changing Name breaks exchange with
        ''' data already written under the old name.
        ''' </summary>
        <DataMember(Name:="ComprehensiveDeductibles", EmitDefaultValue:=False)>
        Protected m_ComprehensiveDeductibles As InsCollection(Of DeductibleDetail)

        ''' <summary>
        ''' Once created, the same stored list is returned on every read. Setting Nothing drops the
        ''' list, and the next read creates a new empty one.
        ''' </summary>
        Public Property ComprehensiveDeductibles As InsCollection(Of DeductibleDetail)
            Get
                If m_ComprehensiveDeductibles Is Nothing Then m_ComprehensiveDeductibles = New InsCollection(Of DeductibleDetail)

                Return m_ComprehensiveDeductibles
            End Get
            Set(value As InsCollection(Of DeductibleDetail))
                m_ComprehensiveDeductibles = value
            End Set
        End Property

        <DataMember(Name:="CollisionDeductibles", EmitDefaultValue:=False)>
        Protected m_CollisionDeductibles As InsCollection(Of DeductibleDetail)

        Public Property CollisionDeductibles As InsCollection(Of DeductibleDetail)
            Get
                If m_CollisionDeductibles Is Nothing Then m_CollisionDeductibles = New InsCollection(Of DeductibleDetail)

                Return m_CollisionDeductibles
            End Get
            Set(value As InsCollection(Of DeductibleDetail))
                m_CollisionDeductibles = value
            End Set
        End Property

        <DataMember(Name:="AllOtherPerilsDeductibles", EmitDefaultValue:=False)>
        Protected m_AllOtherPerilsDeductibles As InsCollection(Of DeductibleDetail)

        Public Property AllOtherPerilsDeductibles As InsCollection(Of DeductibleDetail)
            Get
                If m_AllOtherPerilsDeductibles Is Nothing Then m_AllOtherPerilsDeductibles = New InsCollection(Of DeductibleDetail)

                Return m_AllOtherPerilsDeductibles

            End Get
            Set(value As InsCollection(Of DeductibleDetail))
                m_AllOtherPerilsDeductibles = value
            End Set
        End Property



        ''' <summary>
        ''' The three MI lists follow the same lazy pattern as the others. None of them is derived
        ''' from CollisionDeductibles; each holds only what callers put into it.
        ''' </summary>
        <DataMember(Name:="MIBasicCollisionDeductibles", EmitDefaultValue:=False)>
        Protected m_MIBasicCollisionDeductibles As InsCollection(Of DeductibleDetail)

        Public Property MIBasicCollisionDeductibles As InsCollection(Of DeductibleDetail)
            Get
                If m_MIBasicCollisionDeductibles Is Nothing Then m_MIBasicCollisionDeductibles = New InsCollection(Of DeductibleDetail)

                Return m_MIBasicCollisionDeductibles
            End Get
            Set(value As InsCollection(Of DeductibleDetail))
                m_MIBasicCollisionDeductibles = value
            End Set
        End Property

        <DataMember(Name:="MILimitedCollisionDeductibles", EmitDefaultValue:=False)>
        Protected m_MILimitedCollisionDeductibles As InsCollection(Of DeductibleDetail)

        Public Property MILimitedCollisionDeductibles As InsCollection(Of DeductibleDetail)
            Get
                If m_MILimitedCollisionDeductibles Is Nothing Then m_MILimitedCollisionDeductibles = New InsCollection(Of DeductibleDetail)

                Return m_MILimitedCollisionDeductibles

            End Get
            Set(value As InsCollection(Of DeductibleDetail))
                m_MILimitedCollisionDeductibles = value
            End Set
        End Property
        <DataMember(Name:="MIBroadenedCollisionDeductibles", EmitDefaultValue:=False)>
        Protected m_MIBroadenedCollisionDeductibles As InsCollection(Of DeductibleDetail)

        Public Property MIBroadenedCollisionDeductibles As InsCollection(Of DeductibleDetail)
            Get
                If m_MIBroadenedCollisionDeductibles Is Nothing Then m_MIBroadenedCollisionDeductibles = New InsCollection(Of DeductibleDetail)

                Return m_MIBroadenedCollisionDeductibles

            End Get
            Set(value As InsCollection(Of DeductibleDetail))
                m_MIBroadenedCollisionDeductibles = value
            End Set
        End Property
        ''' <summary>
        ''' The serializer calls this hook just before writing the object and OnSerializedMethod
        ''' just after. No OnDeserializing hook is declared, so nothing of this class runs before
        ''' the fields are read back.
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
