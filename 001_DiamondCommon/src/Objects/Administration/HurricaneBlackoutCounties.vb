' Represents one county entry of a hurricane blackout, keyed by hurricaneblackoutcounty_id. It is
' exposed through IBlackoutLocation, so it can sit in the same Locations collection of
' HurricaneBlackoutSetup as zip code entries. The interface's general members map onto county
' columns: BlackoutId onto the parent blackout id and CompareId onto the county id. Setters pass
' the data member name, not the property name, to SetFieldValue. The callbacks handle the
' description string as the other classes do.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Administration
    ''' <summary>
    ''' An object that defines a Hurricane Blackout County setup record.
    ''' </summary>
    <Serializable(), _
    DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), _
    DataTable("Connection_Company", "HurricaneBlackoutCounties", "hurricaneblackoutcounty_id", New String() {"hurricaneblackoutcounty_id"})> _
    Public Class HurricaneBlackoutCounties : Inherits InsTableObject : Implements IBlackoutLocation

        <DataMember(Name:="HurricaneBlackoutId", EmitDefaultValue:=False), DataField("hurricaneblackout_id")> Protected m_HurricaneBlackoutId As Int32
        <DataMember(Name:="CountyId", EmitDefaultValue:=False), DataField("county_id")> Protected m_CountyId As Int32
        <DataMember(Name:="Dscr", EmitDefaultValue:=False), DataField("dscr")> Protected m_dscr As String
        <DataMember(Name:="StatusCodeId", EmitDefaultValue:=False), DataField("statuscode_id")> Protected m_StatusCodeId As Int32
        <DataMember(Name:="HurricaneBlackoutCountyId", EmitDefaultValue:=False), DataField("hurricaneblackoutcounty_id")> Protected m_HurricaneBlackoutCountyId As Int32
        <DataMember(Name:="StateId", EmitDefaultValue:=False), DataField("state_id", True)> Protected m_StateId As Int32

#Region "Public Properties"

        Public Sub New()

        End Sub

        ''' <summary>
        ''' The name given to SetFieldValue is HurricaneBlackoutId, matching the DataMember rather
        ''' than the property. CompareId and Description likewise pass CountyId and Dscr.
        ''' </summary>
        Public Property BlackoutId() As Integer Implements IBlackoutLocation.BlackoutId
            Get
                Return Me.m_HurricaneBlackoutId
            End Get
            Set(value As Int32)
                Me.SetFieldValue(Me.m_HurricaneBlackoutId, value, "HurricaneBlackoutId")
            End Set
        End Property

        ''' <summary>
        ''' Backed by the county id, so code that asks an IBlackoutLocation for its compared id gets
        ''' the county when the entry is this class.
        ''' </summary>
        Public Property CompareId() As Integer Implements IBlackoutLocation.CompareId
            Get
                Return Me.m_CountyId
            End Get
            Set(value As Int32)
                Me.SetFieldValue(Me.m_CountyId, value, "CountyId")
            End Set
        End Property

        Public Property Description() As String Implements IBlackoutLocation.Description
            Get
                Return Me.m_dscr
            End Get
            Set(value As String)
                Me.SetFieldValue(Me.m_dscr, value, "Dscr")
            End Set
        End Property

        Public Property StatusCodeId() As Integer Implements IBlackoutLocation.StatusCodeId
            Get
                Return Me.m_StatusCodeId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Me.m_StatusCodeId, value, "StatusCodeId")
            End Set
        End Property

        ''' <summary>
        ''' The table key column. It is not part of IBlackoutLocation, so code holding only the
        ''' interface cannot read it.
        ''' </summary>
        Public Property HurricaneBlackoutCountyId() As Integer
            Get
                Return Me.m_HurricaneBlackoutCountyId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Me.m_HurricaneBlackoutCountyId, value, "HurricaneBlackoutCountyId")
            End Set
        End Property

        Public Property StateId() As Integer
            Get
                Return Me.m_StateId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Me.m_StateId, value, "StateId")
            End Set
        End Property

#End Region

#Region "Friend Methods"

        ''' <summary>
        ''' Exposes the inherited SetIsNewValue through IBlackoutLocation so callers holding only
        ''' the interface can reach it. It only forwards to the base method.
        ''' </summary>
        Public Overloads Sub SetIsNewValue(value As Boolean) Implements IBlackoutLocation.SetIsNewValue
            MyBase.SetIsNewValue(value)
        End Sub

#End Region

#Region "Serialization Methods"

        ''' <summary>
        ''' A blank description is written as absent. It is restored to String.Empty after writing
        ''' and after reading, so Description is not Nothing on a deserialized object.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_dscr) Then m_dscr = Nothing
        End Sub

        <OnSerialized()> _
         Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_dscr Is Nothing Then m_dscr = String.Empty
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_dscr Is Nothing Then m_dscr = String.Empty
        End Sub

#End Region

    End Class
End Namespace
