' Carries valuation results, namely street address parts, a county, a state id and building
' measures with a version and a coverage amount, and copies them onto other objects.
' FillBarnBuildingCostEstimate writes the measures, version and amount onto a building's
' replacement cost estimate, and FillAddress writes the address parts onto an Address. The string
' and StateId setters go through the inherited SetFieldValue, while the setters from
' CoverageAmount on assign their fields directly.
Imports Diamond.Common.Objects
Namespace Objects.ReplacementCost
    Public Class BuildingValuationReturnObject
        Inherits InsObject

        ''' <summary>
        ''' The string fields start as String.Empty, but their setters pass the value on unchanged,
        ''' so assigning Nothing can leave Nothing behind; FillAddress checks StreetName and
        ''' StreetNum for that but copies City and Zip as they are.
        ''' </summary>
        Private m_StreetNum As String = String.Empty
        Public Property StreetNum() As String
            Get
                Return m_StreetNum
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_StreetNum, value, "StreetNum", True)
            End Set
        End Property
        Private m_StreetName As String = String.Empty
        Public Property StreetName() As String
            Get
                Return m_StreetName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_StreetName, value, "StreetName", True)
            End Set
        End Property
        Private m_City As String = String.Empty
        Public Property City() As String
            Get
                Return m_City
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_City, value, "City", True)
            End Set
        End Property
        Private m_StateId As Integer
        Public Property StateId() As Integer
            Get
                Return m_StateId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_StateId, value, "StateId", True)
            End Set
        End Property
        Private m_Zip As String = String.Empty
        Public Property Zip() As String
            Get
                Return m_Zip
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Zip, value, "Zip", True)
            End Set
        End Property


        Private m_County As String = String.Empty
        Public Property County() As String
            Get
                ' Only County replaces a Nothing field on read, writing String.Empty straight into
                ' the field without SetFieldValue; County is not copied by either Fill method.
                If (m_County Is Nothing) Then
                    m_County = String.Empty
                End If

                Return m_County
            End Get

            Set(ByVal value As String)
                SetFieldValue(m_County, value, "County", True)
            End Set
        End Property

        ''' <summary>
        ''' From here on the setters write their fields directly without calling SetFieldValue, and
        ''' m_CoverageAmount is Protected, so a derived class can set it directly as well.
        ''' </summary>
        Protected m_CoverageAmount As Decimal
        Public Property CoverageAmount() As Decimal
            Get
                Return m_CoverageAmount
            End Get
            Set(ByVal value As Decimal)
                m_CoverageAmount = value
            End Set
        End Property

        Private m_YearBuilt As Integer
        Public Property YearBuilt() As Integer
            Get
                Return m_YearBuilt
            End Get
            Set(ByVal value As Integer)
                m_YearBuilt = value
            End Set
        End Property

        Private m_SquareFeet As Integer
        Public Property SquareFeet() As Integer
            Get
                Return m_SquareFeet
            End Get
            Set(ByVal value As Integer)
                m_SquareFeet = value
            End Set
        End Property
        Private m_ValuationVersion As Integer
        Public Property ValuationVersion() As Integer
            Get
                Return m_ValuationVersion
            End Get
            Set(ByVal value As Integer)
                m_ValuationVersion = value
            End Set
        End Property

        Private m_Width As Integer
        Public Property Width() As Integer
            Get
                Return m_Width
            End Get
            Set(ByVal value As Integer)
                m_Width = value
            End Set
        End Property


        Private m_Length As Integer
        Public Property Length() As Integer
            Get
                Return m_Length
            End Get
            Set(ByVal value As Integer)
                m_Length = value
            End Set
        End Property

        Public Sub FillBarnBuildingCostEstimate(ByRef building As Policy.BarnBuilding)
            ' With evaluates building.ReplacementCostEstimate once and assigns six members on it;
            ' ValuationVersion goes to CostEstimateVersionId and CoverageAmount to
            ' CostEstimateAmount, and no address data is copied. building is never reassigned, and
            ' a Nothing building throws on the first member access.
            With building.ReplacementCostEstimate
                .SquareFeet = m_SquareFeet
                .YearBuilt = m_YearBuilt
                .CostEstimateVersionId = m_ValuationVersion
                .CostEstimateAmount = m_CoverageAmount
                .Length = m_Length
                .Width = m_Width
            End With
        End Sub

        Public Sub FillAddress(ByRef address As Address)
            With address
                ' Street name and house number change only when this object holds non-blank text;
                ' for example a StreetNum of "  " leaves the address's HouseNumber as it was.
                If m_StreetName IsNot Nothing AndAlso m_StreetName.Trim().Length > 0 Then
                    .StreetName = m_StreetName
                End If

                If m_StreetNum IsNot Nothing AndAlso m_StreetNum.Trim().Length > 0 Then
                    .HouseNumber = m_StreetNum
                End If

                ' City, StateId and Zip are copied unconditionally, so an empty City blanks the
                ' address's City and a StateId of 0 is written too.
                .City = m_City
                .StateId = m_StateId
                .Zip = m_Zip

            End With

        End Sub

    End Class

End Namespace
