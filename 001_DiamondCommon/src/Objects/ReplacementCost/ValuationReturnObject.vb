' Holds one building valuation result (location address, coverage amount, year built, square
' footage, dimensions and valuation version) and copies it onto the program's policy objects.
' Values are set through the properties first. FillLocationCostEstimate then writes the building
' figures into a location's replacement cost estimate, and FillAddress writes the address parts
' into an Address. Both fill methods read the backing fields directly, so they copy whatever the
' properties last stored.
Namespace Objects.ReplacementCost
	''' <summary>
	''' An object used to consistently pass data from the returned XML objects from accessing
	''' the ISO Built Cost estimates.
	''' </summary>
	Public Class ValuationReturnObject
		Inherits InsObject

		''' <summary>
		''' Protected, unlike the other fields, so derived classes can read and write the coverage
		''' amount directly.
		''' </summary>
		Protected m_CoverageAmount As Decimal
		''' <summary>
		''' String fields start as String.Empty, so FillAddress can Trim them on an object whose
		''' address was never set.
		''' </summary>
		Private m_StreetNum As String = String.Empty
		Private m_StreetName As String = String.Empty
		Private m_City As String = String.Empty
		Private m_StateId As Integer
		Private m_Zip As String = String.Empty
		Private m_County As String = String.Empty
		Private m_YearBuilt As Integer
		Private m_SquareFeet As Integer
		Private m_ValuationVersion As Integer
		Private m_Width As Integer
		Private m_Length As Integer

		Public Property StreetNum() As String
			Get
                Return m_StreetNum
            End Get
			Set(ByVal Value As String)
                SetFieldValue(m_StreetNum, Value, "StreetNum")
            End Set
		End Property

		Public Property StreetName() As String
			Get
                Return m_StreetName
            End Get
			Set(ByVal Value As String)
                SetFieldValue(m_StreetName, Value, "StreetName")
            End Set
		End Property

		Public Property City() As String
			Get
                Return m_City
            End Get
			Set(ByVal Value As String)
                SetFieldValue(m_City, Value, "City")
            End Set
		End Property

		Public Property StateId() As Integer
			Get
                Return m_StateId
            End Get
			Set(ByVal Value As Integer)
                SetFieldValue(m_StateId, Value, "StateId")
            End Set
		End Property

		Public Property Zip() As String
			Get
                Return m_Zip
            End Get
			Set(ByVal Value As String)
                SetFieldValue(m_Zip, Value, "Zip")
            End Set
		End Property

		Public Property County() As String
			Get
                ' A County of Nothing is replaced with String.Empty before it is returned, so
                ' callers of this getter never receive Nothing; the other string getters have no
                ' such guard.
                If m_County Is Nothing Then m_County = String.Empty
                Return m_County
            End Get
			Set(ByVal Value As String)
                SetFieldValue(m_County, Value, "County")
            End Set
		End Property

		Public Property CoverageAmount() As Decimal
			Get
                Return m_CoverageAmount
            End Get
			Set(ByVal Value As Decimal)
                ' CoverageAmount and the numeric properties below assign their fields directly
                ' instead of going through SetFieldValue.
                m_CoverageAmount = Value
            End Set
		End Property

		Public Property YearBuilt() As Integer
			Get
                Return m_YearBuilt
            End Get
			Set(ByVal Value As Integer)
                m_YearBuilt = Value
            End Set
		End Property

		Public Property SquareFeet() As Integer
			Get
                Return m_SquareFeet
            End Get
			Set(ByVal Value As Integer)
                m_SquareFeet = Value
            End Set
		End Property

        Public Property ValuationVersion() As Integer
            Get
                Return m_ValuationVersion
            End Get
            Set(ByVal Value As Integer)
                m_ValuationVersion = Value
            End Set
        End Property

		Public Property Width() As Integer
			Get
				Return m_Width
			End Get
			Set(ByVal Value As Integer)
				m_Width = Value
			End Set
		End Property

		Public Property Length() As Integer
			Get
                Return m_Length
            End Get
			Set(ByVal Value As Integer)
                m_Length = Value
            End Set
		End Property

		''' <summary>
		''' Requires location.ReplacementCostEstimate to be non-null, or the first assignment throws
		''' NullReferenceException. ValuationVersion lands in CostEstimateVersionId and
		''' CoverageAmount in CostEstimateAmount, and numbers that were never set copy as zero.
		''' </summary>
		Public Sub FillLocationCostEstimate(ByRef location As Policy.Location)
            location.ReplacementCostEstimate.SquareFeet = m_SquareFeet
            location.ReplacementCostEstimate.YearBuilt = m_YearBuilt
            location.ReplacementCostEstimate.CostEstimateVersionId = m_ValuationVersion
            location.ReplacementCostEstimate.CostEstimateAmount = m_CoverageAmount
            location.ReplacementCostEstimate.Length = m_Length
            location.ReplacementCostEstimate.Width = m_Width
        End Sub

		Public Sub FillAddress(ByRef address As Address)
            ' Street name and house number overwrite the address only when they hold non-blank
            ' text, so a valuation with StreetName "  " keeps the address's existing street name.
            ' City, StateId and Zip are always copied, even when empty or zero.
            If m_StreetName.Trim.Length > 0 Then address.StreetName = m_StreetName
            If m_StreetNum.Trim.Length > 0 Then address.HouseNumber = m_StreetNum
            address.City = m_City
            address.StateId = m_StateId
            address.Zip = m_Zip
        End Sub

	End Class
End Namespace
