' Groups four parts of a third-party inquiry under one object: the inquiry identification, two
' supplements and the requestor identification. Each part is created on first read with its
' changed flag reset. IsEmpty reports whether any part holds data. Children exposes the four parts
' by name, each with a getter and setter, on top of the base class's children.
Namespace Objects.ThirdParty

	<Serializable()>
	<System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
	Public Class InquiryIdentificationSection
		Inherits InsObject

#Region "Fields"

		<System.Runtime.Serialization.DataMember(Name:="InquiryIdentification", EmitDefaultValue:=False)>
		Protected m_InquiryIdentification As InquiryIdentification

		<System.Runtime.Serialization.DataMember(Name:="SupplementA", EmitDefaultValue:=False)>
		Protected m_SupplementA As SupplementA

		<System.Runtime.Serialization.DataMember(Name:="SupplementC", EmitDefaultValue:=False)>
		Protected m_SupplementC As SupplementC

		<System.Runtime.Serialization.DataMember(Name:="RequestorIdentification", EmitDefaultValue:=False)>
		Protected m_RequestorIdentification As RequestorIdentification

		''' <summary>
		''' Excluded from binary serialization and not a data member, so after deserialization it is
		''' Nothing and Children rebuilds it on first use.
		''' </summary>
		<System.NonSerialized()>
		Private m_Children As Children(Of InquiryIdentificationSection)

#End Region

		''' <summary>
		''' Reads the fields, not the properties, so the check creates no missing parts. A part that
		''' is Nothing counts as empty, and the first part that is not empty ends the check with
		''' False.
		''' </summary>
		Public Function IsEmpty() As Boolean
			If m_InquiryIdentification IsNot Nothing AndAlso Not m_InquiryIdentification.IsEmpty() Then
				Return False
			ElseIf m_SupplementA IsNot Nothing AndAlso Not m_SupplementA.IsEmpty() Then
				Return False
			ElseIf m_SupplementC IsNot Nothing AndAlso Not m_SupplementC.IsEmpty() Then
				Return False
			ElseIf m_RequestorIdentification IsNot Nothing AndAlso Not m_RequestorIdentification.IsEmpty() Then
				Return False
			Else
				Return True
			End If
		End Function

		Public Property InquiryIdentification As InquiryIdentification
			Get
				' The part made here has ResetIsChanged called, so reading the property yields a
				' fresh part whose own changed flag is cleared. The other three parts follow the
				' same pattern.
				If m_InquiryIdentification Is Nothing Then
					m_InquiryIdentification = New InquiryIdentification()
					m_InquiryIdentification.ResetIsChanged()
				End If
				Return m_InquiryIdentification
			End Get
			Set
				' The setters here pass False as the last argument to SetFieldValue, unlike the
				' True used throughout the IIX Transmission and ViolationCodeConfig classes.
				SetFieldValue(Of InquiryIdentification)(m_InquiryIdentification, Value, "InquiryIdentification", False)
			End Set
		End Property

		Public Property SupplementA As SupplementA
			Get
				If m_SupplementA Is Nothing Then
					m_SupplementA = New SupplementA()
					m_SupplementA.ResetIsChanged()
				End If
				Return m_SupplementA
			End Get
			Set
				SetFieldValue(Of SupplementA)(m_SupplementA, Value, "SupplementA", False)
			End Set
		End Property

		Public Property SupplementC As SupplementC
			Get
				If m_SupplementC Is Nothing Then
					m_SupplementC = New SupplementC()
					m_SupplementC.ResetIsChanged()
				End If
				Return m_SupplementC
			End Get
			Set
				SetFieldValue(Of SupplementC)(m_SupplementC, Value, "SupplementC", False)
			End Set
		End Property

		Public Property RequestorIdentification As RequestorIdentification
			Get
				If m_RequestorIdentification Is Nothing Then
					m_RequestorIdentification = New RequestorIdentification()
					m_RequestorIdentification.ResetIsChanged()
				End If
				Return m_RequestorIdentification
			End Get
			Set
				SetFieldValue(Of RequestorIdentification)(m_RequestorIdentification, Value, "RequestorIdentification", False)
			End Set
		End Property

		Public Overrides ReadOnly Property Children() As Objects.Children
			Get
				' Built once and cached. Its accessors go through the properties, so walking the
				' children creates any part that is still missing.
				If m_Children Is Nothing Then
					' Passing MyBase.Children keeps the base class's children alongside the four
					' parts added below.
					m_Children = New Children(Of Objects.ThirdParty.InquiryIdentificationSection)(MyBase.Children)
					m_Children.Add(Of Objects.ThirdParty.InquiryIdentification)("InquiryIdentification", Function(x) x.InquiryIdentification, Sub(x, y) x.InquiryIdentification = y)
					m_Children.Add(Of Objects.ThirdParty.SupplementA)("SupplementA", Function(x) x.SupplementA, Sub(x, y) x.SupplementA = y)
					m_Children.Add(Of Objects.ThirdParty.SupplementC)("SupplementC", Function(x) x.SupplementC, Sub(x, y) x.SupplementC = y)
					m_Children.Add(Of Objects.ThirdParty.RequestorIdentification)("RequestorIdentification", Function(x) x.RequestorIdentification, Sub(x, y) x.RequestorIdentification = y)
				End If
				Return m_Children
			End Get
		End Property


	End Class

End Namespace
