' Pairs a state id with a subrogation percentage as a serializable object. It inherits InsObject
' rather than InsTableObject and has no DataTable or DataField attributes, so these attributes
' bind it to no table column. Both values exist only as data-contract members, and the Integer
' percentage holds whole numbers only.
Imports System.Runtime.Serialization

Namespace Objects.Claims.ClaimControl
    ''' <summary>
    ''' Table StateSubroPercentage
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="StateSubroPercentage")>
    Public Class StateSubroPercentage
        Inherits InsObject

        <DataMember(EmitDefaultValue:=False, Name:="StateId")>
        Protected m_StateId As Integer
        ''' <summary>
        ''' Under EmitDefaultValue:=False, a percentage or state id of 0 is omitted from the output
        ''' and reads back as 0.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Percentage")>
        Protected m_Percentage As Integer

        ''' <summary>
        ''' Foreign key to SystemStates
        ''' </summary>
        Public Property StateId() As Integer
            Get
                Return m_StateId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_StateId, Value, "StateId", True)
            End Set
        End Property

        ''' <summary>
        ''' Subrogation percentage required by the state
        ''' </summary>
        Public Property Percentage() As Integer
            Get
                Return m_Percentage
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_Percentage, Value, "Percentage", True)
            End Set
        End Property

    End Class
End Namespace
