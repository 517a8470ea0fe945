' Describes one zip code entry in a hurricane blackout, tying a blackout id to a zip code id with
' a description, status, optional state and county text, and exposes it through the
' IBlackoutLocation interface. Interface members map onto differently named fields: BlackoutId
' reads the hurricane blackout id and CompareId reads the zip code id, while this class's own key
' is HurricaneBlackoutZipCodeId. The three serialization callbacks keep the two string fields in
' step: blanks become Nothing before writing so they are left out, and Nothing becomes
' String.Empty after writing and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Administration
#Region " HurricaneBlackout class "
    ''' <summary>
    ''' HurricaneBlackout object.
    ''' </summary>
    ''' <remarks>
    ''' This will define blackout times and zip code shutdowns for the hurricane system
    ''' </remarks>
    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataTable("Connection_Company", "HurricaneBlackoutZipCodes", "hurricaneblackoutzipcode_id", "hurricaneblackoutzipcode_id")> _
    <DebuggerDisplay("{DebuggerDisplayValue,nq}")> _
    Public Class HurricaneBlackoutZipCodes : Inherits InsTableObject : Implements IBlackoutLocation

#Region " Class Member Declarations "
        ''' <summary>
        ''' Holds the id for the hurricane blackout.
        ''' </summary>
        ''' <remarks>
        ''' </remarks>
        <DataField("hurricaneblackout_id")> _
        <DataMember(Name:="HurricaneBlackoutId", EmitDefaultValue:=False)> _
            Protected m_HurricaneBlackoutId As Int32
        ''' <summary>
        ''' Holds the zip code key.
        ''' </summary>
        ''' <remarks>
        ''' </remarks>
        <DataField("zipcode_id")> _
        <DataMember(Name:="ZipCodeId", EmitDefaultValue:=False)> _
            Protected m_ZipCodeId As Int32
        ''' <summary>
        ''' Holds the Description
        ''' </summary>
        ''' <remarks>
        ''' </remarks>
        <DataField("dscr")> _
        <DataMember(Name:="Dscr", EmitDefaultValue:=False)> _
            Protected m_dscr As String
        ''' <summary>
        ''' Holds the status code for the hurricaneblackout.
        ''' </summary>
        ''' <remarks>
        ''' </remarks>
        <DataField("statuscode_id")> _
        <DataMember(Name:="StatusCodeId", EmitDefaultValue:=False)> _
            Protected m_StatusCodeId As Int32
        ''' <summary>
        ''' Holds the id for the hurricane blackoutzipcode.
        ''' </summary>
        ''' <remarks>
        ''' </remarks>
        <DataField("hurricaneblackoutzipcode_id")> _
        <DataMember(Name:="HurricaneBlackoutZipCodeId", EmitDefaultValue:=False)> _
            Protected m_HurricaneBlackoutZipCodeId As Int32
        ''' <summary>
        ''' The state id and counties columns carry an extra True argument on DataField, unlike the
        ''' other columns here; both are left out of the serialized output when 0 or Nothing.
        ''' </summary>
        <DataField("state_id", True)> _
        <DataMember(Name:="StateId", EmitDefaultValue:=False)> _
            Protected m_StateId As Integer
        <DataField("counties", True)> _
        <DataMember(Name:="Counties", EmitDefaultValue:=False)> _
            Protected m_Counties As String

#End Region

#Region " Class Property Declarations "
        ''' <summary>
        ''' Gets and Sets the hurricaneblackout id.
        ''' </summary>
        ''' <value></value>
        ''' <remarks></remarks>
        Public Property BlackoutId() As Integer Implements IBlackoutLocation.BlackoutId
            Get
                Return Me.m_HurricaneBlackoutId
            End Get
            Set(ByVal Value As Integer)
                ' The name passed is the data member name HurricaneBlackoutId, not the property
                ' name BlackoutId; CompareId likewise passes ZipCodeId.
                SetFieldValue(Me.m_HurricaneBlackoutId, Value, "HurricaneBlackoutId", True)
            End Set
        End Property
        ''' <summary>
        ''' Gets and Sets the zipcode id.
        ''' </summary>
        ''' <value></value>
        ''' <remarks></remarks>
        Public Property CompareId() As Integer Implements IBlackoutLocation.CompareId
            Get
                Return Me.m_ZipCodeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Me.m_ZipCodeId, Value, "ZipCodeId", True)
            End Set
        End Property

        ''' <inheritdoc/>
        Public Property Description() As String Implements IBlackoutLocation.Description
            Get
                Return Me.m_dscr
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Me.m_dscr, Value, "Dscr", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets and Sets the record status code.
        ''' </summary>
        ''' <value></value>
        ''' <remarks></remarks>
        Public Property StatusCodeId() As Integer Implements IBlackoutLocation.StatusCodeId
            Get
                Return Me.m_StatusCodeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Me.m_StatusCodeId, Value, "StatusCodeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets and Sets the hurricaneblackoutzipcode id.
        ''' </summary>
        ''' <value></value>
        ''' <remarks></remarks>
        Public Property HurricaneBlackoutZipCodeId() As Integer
            Get
                ' This is the row's key column in the DataTable attribute, separate from the
                ' hurricane blackout id returned by BlackoutId.
                Return Me.m_HurricaneBlackoutZipCodeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Me.m_HurricaneBlackoutZipCodeId, Value, "HurricaneBlackoutZipCodeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or Sets the state id.
        ''' </summary>
        ''' <value></value>
        ''' <remarks></remarks>
        Public Property StateId() As Integer
            Get
                Return Me.m_StateId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Me.m_StateId, Value, "StateId", True)
            End Set
        End Property

        Public Property Counties() As String
            Get
                Return Me.m_Counties
            End Get
            Set(ByVal Value As String)
                ' Unlike the other setters in this class, this one writes through SetFieldValue2.
                SetFieldValue2(Me.m_Counties, Value, "Counties", True)
            End Set
        End Property

        Private ReadOnly Property DebuggerDisplayValue As String
            Get
                ' Feeds the DebuggerDisplay attribute, whose nq specifier drops the surrounding
                ' quotes; Description "Coastal" with zip code id 42 shows as Coastal (42).
                Return $"{Description} ({CompareId})"
            End Get
        End Property
#End Region
#Region " Class Method Declarations "
        ''' <summary>
        ''' Shadows hides the inherited SetIsNewValue so this public member can serve as the
        ''' IBlackoutLocation implementation; it only forwards the flag to the base version.
        ''' </summary>
        Public Shadows Sub SetIsNewValue(ByVal value As Boolean) Implements IBlackoutLocation.SetIsNewValue

            MyBase.SetIsNewValue(value)

        End Sub

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            ' A whitespace-only description or counties value is cleared to Nothing so
            ' EmitDefaultValue:=False leaves it out; it comes back as String.Empty, not as the
            ' original spaces.
            If String.IsNullOrWhiteSpace(Me.m_dscr) Then m_dscr = Nothing
            If String.IsNullOrWhiteSpace(Me.m_Counties) Then m_Counties = Nothing

        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            If m_dscr Is Nothing Then m_dscr = String.Empty
            ' Restores empty strings after writing so the live object is left as before
            ' OnSerializingMethod, except that whitespace-only text is now empty.
            If m_Counties Is Nothing Then m_Counties = String.Empty

        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

            ' Deserialization does not run field initializers or constructors, so members absent
            ' from the stream arrive as Nothing; this turns them into String.Empty.
            If m_dscr Is Nothing Then m_dscr = String.Empty
            If m_Counties Is Nothing Then m_Counties = String.Empty

        End Sub

#End Region

    End Class
#End Region

End Namespace
