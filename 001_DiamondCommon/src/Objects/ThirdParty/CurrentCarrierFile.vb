' Groups one policy's record objects with its integer identifiers for data-contract serialization.
' Some records are single (NP01, FP01, MR01) and others sit in lazily created collections (SJ01,
' PR01, EliosProcess). ToString flattens the whole tree into one string in a fixed order and walks
' into each PR01's nested records. Children builds, once per instance, a table of named getter and
' setter delegates over the six record members, layered on the base class's table. The KnownType
' attributes list the types the serializer may meet in place of the declared member types.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Printing

Namespace Objects.ThirdParty
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable()> _
	<KnownType(GetType(CurrentCarrierNP01))> _
	<KnownType(GetType(CurrentCarrierSJ01))> _
	<KnownType(GetType(CurrentCarrierPR01))> _
	<KnownType(GetType(CurrentCarrierMR01))> _
	<KnownType(GetType(EliosProcess))> _
	Public Class CurrentCarrierFile
		Inherits InsObject

#Region " Fields "
		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Protected m_PolicyId As Integer
		<DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> Protected m_PolicyImageNum As Integer
		<DataMember(Name:="TransTypeId", EmitDefaultValue:=False)> Protected m_TransTypeId As Integer
		<DataMember(Name:="ConvertedTransTypeId", EmitDefaultValue:=False)> Protected m_ConvertedTransTypeId As Integer
		<DataMember(Name:="LOBCategoryId", EmitDefaultValue:=False)> Protected m_LOBCategoryId As Integer
		<DataMember(Name:="VersionId", EmitDefaultValue:=False)> Protected m_VersionId As Integer
		<DataMember(Name:="PrintEventId", EmitDefaultValue:=False), DataField("printevent_id", True)> Protected m_PrintEventId As Integer
		''' <summary>
		''' This is the only field written even when its value is 0 (EmitDefaultValue:=True), and it
		''' starts at 1, so a new instance reports status 1 until the property is set.
		''' </summary>
		<DataMember(Name:="PolicyStatusCodeId", EmitDefaultValue:=True), DataField("policystatuscode_id", True)> Protected m_PolicyStatusCodeId As Integer = 1
		<DataMember(Name:="NP01Record", EmitDefaultValue:=False)> Protected m_NP01Record As CurrentCarrierNP01
		<DataMember(Name:="FP01Record", EmitDefaultValue:=False)> Protected m_FP01Record As CurrentCarrierFP01
		<DataMember(Name:="MR01Record", EmitDefaultValue:=False)> Protected m_MR01Record As CurrentCarrierMR01
		''' <summary>
		''' Not serialized, so after deserialization it is Nothing and the Children property
		''' rebuilds it on first use.
		''' </summary>
		<NonSerialized()> Private m_Children As Children(Of CurrentCarrierFile)
#End Region

#Region " Public Properties "

		''' <summary>
		''' Output order is NP01, then FP01 if present, then every SJ01, then for each PR01 its own
		''' text followed by its SP01, VR01, each FR01, PC01 and FL01 where present, and finally
		''' MR01 if present. NP01Record and the collections are read through their properties, which
		''' create empty instances when absent. Calling ToString therefore never meets Nothing for
		''' them, but it can allocate them as a side effect.
		''' </summary>
		Public Overrides Function ToString() As String
            Dim EventString As New Text.StringBuilder
            EventString.Append(Me.NP01Record.ToString)
            If Not Me.FP01Record Is Nothing Then EventString.Append(Me.FP01Record.ToString)
            For Each sj01 As CurrentCarrierSJ01 In Me.SJ01Records
                EventString.Append(sj01.ToString)
            Next
            For Each pr01 As CurrentCarrierPR01 In Me.PR01Records
                EventString.Append(pr01.ToString())
                If Not pr01.SP01Record Is Nothing Then EventString.Append(pr01.SP01Record.ToString)
                If Not pr01.VR01Record Is Nothing Then EventString.Append(pr01.VR01Record.ToString)
                For Each fr01 As CurrentCarrierFR01 In pr01.FR01Records
                    EventString.Append(fr01.ToString)
                Next
                If Not pr01.PC01Record Is Nothing Then EventString.Append(pr01.PC01Record.ToString)
                If Not pr01.FL01Record Is Nothing Then EventString.Append(pr01.FL01Record.ToString())
            Next
            If Not Me.MR01Record Is Nothing Then EventString.Append(Me.MR01Record.ToString)
            Return EventString.ToString
		End Function

		Public Property PolicyId() As Integer
			Get
				Return m_PolicyId
			End Get
			Set(value As Integer)
				SetFieldValue(m_PolicyId, value, "PolicyId", True)
			End Set
		End Property
		Public Property PolicyImageNum() As Integer
			Get
				Return m_PolicyImageNum
			End Get
			Set(value As Integer)
				SetFieldValue(m_PolicyImageNum, value, "PolicyImageNum", True)
			End Set
		End Property
		Public Property TransTypeId() As Integer
			Get
				Return m_TransTypeId
			End Get
			Set(value As Integer)
				SetFieldValue(m_TransTypeId, value, "TransTypeId", True)
			End Set
		End Property
		Public Property ConvertedTransTypeId() As Integer
			Get
				Return m_ConvertedTransTypeId
			End Get
			Set(value As Integer)
				SetFieldValue(m_ConvertedTransTypeId, value, "ConvertedTransTypeId", True)
			End Set
		End Property
		' Helper
		Public ReadOnly Property IsConverted As Boolean
			Get
				' Converted means a positive ConvertedTransTypeId. The unset value 0, or any
				' negative value, gives False.
				Return m_ConvertedTransTypeId > 0
			End Get
		End Property
		Public Property LOBCategoryId() As Integer
			Get
				Return m_LOBCategoryId
			End Get
			Set(value As Integer)
				SetFieldValue(m_LOBCategoryId, value, "LOBCategoryId", True)
			End Set
		End Property
		Public Property VersionId() As Integer
			Get
				Return m_VersionId
			End Get
			Set(value As Integer)
				SetFieldValue(m_VersionId, value, "VersionId", True)
			End Set
		End Property
		Public Property PrintEventId() As Integer
			Get
				Return m_PrintEventId
			End Get
			Set(value As Integer)
				SetFieldValue(m_PrintEventId, value, "PrintEventId", True)
			End Set
		End Property
		Public Property PolicyStatusCodeId() As Integer
			Get
				Return m_PolicyStatusCodeId
			End Get
			Set(value As Integer)
				' Unlike the other integer properties, this setter assigns the field directly
				' rather than calling SetFieldValue.
				m_PolicyStatusCodeId = value
			End Set
		End Property
		Public Property NP01Record() As CurrentCarrierNP01
			Get
				' Created on first read, so callers always get an instance. ResetIsChanged is
				' called on the new record before it is stored and returned.
				If m_NP01Record Is Nothing Then
					m_NP01Record = New CurrentCarrierNP01
					m_NP01Record.ResetIsChanged()
				End If
				Return m_NP01Record
			End Get
			Set(value As CurrentCarrierNP01)
				m_NP01Record = value
			End Set
		End Property
		Public Property FP01Record() As CurrentCarrierFP01
			Get
				' There is no lazy creation here or in MR01Record, so both can return Nothing and
				' callers such as ToString check for it.
				Return m_FP01Record
			End Get
			Set(value As CurrentCarrierFP01)
				m_FP01Record = value
			End Set
		End Property
		''' <summary>
		''' EmitDefaultValue:=False omits only a Nothing collection. Once any getter read has
		''' created an empty collection, it is written out as an empty element.
		''' </summary>
		<System.Runtime.Serialization.DataMember(Name:="SJ01Records", EmitDefaultValue:=False)>
		Protected m_SJ01Records As InsCollection(Of CurrentCarrierSJ01)
		Public Overloads Property SJ01Records() As InsCollection(Of CurrentCarrierSJ01)
			Get
				' The getter creates an empty collection when needed, so enumeration is safe on a
				' new or deserialized instance. The setter passes False to SetFieldValue, where
				' the scalar setters pass True.
				If m_SJ01Records Is Nothing Then m_SJ01Records = New InsCollection(Of CurrentCarrierSJ01)
				Return m_SJ01Records
			End Get
			Set(value As InsCollection(Of CurrentCarrierSJ01))
				SetFieldValue(m_SJ01Records, value, "SJ01Records", False)
			End Set
		End Property
		<System.Runtime.Serialization.DataMember(Name:="PR01Records", EmitDefaultValue:=False)>
		Protected m_PR01Records As InsCollection(Of CurrentCarrierPR01)
		Public Overloads Property PR01Records() As InsCollection(Of CurrentCarrierPR01)
			Get
				' Same lazy creation as SJ01Records. ToString walks each PR01 in this collection
				' in order.
				If m_PR01Records Is Nothing Then m_PR01Records = New InsCollection(Of CurrentCarrierPR01)
				Return m_PR01Records
			End Get
			Set(value As InsCollection(Of CurrentCarrierPR01))
				SetFieldValue(m_PR01Records, value, "PR01Records", False)
			End Set
		End Property
		Public Property MR01Record() As CurrentCarrierMR01
			Get
				Return m_MR01Record
			End Get
			Set(value As CurrentCarrierMR01)
				m_MR01Record = value
			End Set
		End Property
		''' <summary>
		''' Follows the same omit-only-when-Nothing rule as SJ01Records. EliosProcess is also listed
		''' as a KnownType on the class.
		''' </summary>
		<System.Runtime.Serialization.DataMember(Name:="EliosProcesses", EmitDefaultValue:=False)>
		Protected m_EliosProcesses As InsCollection(Of EliosProcess)
		Public Overloads Property EliosProcesses As InsCollection(Of EliosProcess)
			Get
				If m_EliosProcesses Is Nothing Then m_EliosProcesses = New InsCollection(Of EliosProcess)
				Return m_EliosProcesses
			End Get
			Set(value As InsCollection(Of EliosProcess))
				SetFieldValue(m_EliosProcesses, value, "EliosProcesses", False)
			End Set
		End Property
#End Region

#Region " Public Methods "
		''' <summary>
		''' The first call wraps MyBase.Children and registers six entries, each made of a name and
		''' a pair of lambdas that read and assign that member on a CurrentCarrierFile. Later calls
		''' return the cached table. Reading through these delegates runs the same property getters,
		''' so the NP01 and collection entries create objects on demand, while the FP01 and MR01
		''' entries can yield Nothing.
		''' </summary>
		Public Overrides ReadOnly Property Children() As Children
			Get
				If m_Children Is Nothing Then
					m_Children = New Children(Of CurrentCarrierFile)(MyBase.Children)
					m_Children.Add(Of CurrentCarrierNP01)(
						"NP01Record",
					Function(x) x.NP01Record,
					Sub(x, y) x.NP01Record = y)
					m_Children.Add(Of CurrentCarrierFP01)(
						"FP01Record",
					Function(x) x.FP01Record,
					Sub(x, y) x.FP01Record = y)
					m_Children.Add(Of CurrentCarrierMR01)(
						"MR01Record",
					Function(x) x.MR01Record,
					Sub(x, y) x.MR01Record = y)
					m_Children.Add(Of InsCollection(Of CurrentCarrierSJ01))(
						"SJ01Records",
					Function(x) x.SJ01Records,
					Sub(x, y) x.SJ01Records = y)
					m_Children.Add(Of InsCollection(Of CurrentCarrierPR01))(
						"PR01Records",
					Function(x) x.PR01Records,
					Sub(x, y) x.PR01Records = y)
					m_Children.Add(Of InsCollection(Of EliosProcess))(
						"EliosProcesses",
					Function(x) x.EliosProcesses,
					Sub(x, y) x.EliosProcesses = y)
				End If
				Return m_Children
			End Get
		End Property

		''' <summary>
		''' These serialization hooks do nothing. Fields of this class are written and read as they
		''' stand, with no normalization before or after.
		''' </summary>
		<OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
		End Sub
		<OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
		End Sub
		<OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
		End Sub
#End Region

	End Class
End Namespace
