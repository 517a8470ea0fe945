' Maps one row of the MotorcycleLayup table, keyed by policy, image and coverage number, to a
' serializable object with a coverage number and a single flag. Both setters pass their value to
' the inherited SetFieldValue under the serialized member name.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy

    ''' <summary>
    ''' Represents an MotorcycleLayup object associated with an insurance policy.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataTable("Connection_Company", "MotorcycleLayup", "", "policy_id", "policyimage_num", "coverage_num")> _
    Public Class MotorcycleLayup
        Inherits InsPolicyDetailTableObject

#Region "member fields"

        '<Local> policy_id                -- written to policy object
        '<Local> policyimage_num          -- written to policy object 
        <DataField("coverage_num")> _
        <DataMember(Name:="CoverageNum", EmitDefaultValue:=False)> _
        Protected m_CoverageNum As IdValue

        ''' <summary>
        ''' With EmitDefaultValue False, a False flag is left out of serialized output and reads
        ''' back as False.
        ''' </summary>
        <DataField("motorcyclelayup")> _
        <DataMember(Name:="MotorcycleLayup", EmitDefaultValue:=False)> _
        Protected m_MotorcycleLayup As Boolean
#End Region

#Region "constructors"

        'default constructor
        Public Sub New()
        End Sub

#End Region


#Region " public Properties "

        Public Property CoverageNum() As IdValue
            Get
                ' Creates an empty IdValue on first read, so the getter never returns Nothing.
                If m_CoverageNum Is Nothing Then
                    m_CoverageNum = New IdValue()
                End If
                Return m_CoverageNum
            End Get
            Set(ByVal value As IdValue)
                Me.SetFieldValue(m_CoverageNum, value, "CoverageNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Reads and writes m_MotorcycleLayup, and reports changes under the member name
        ''' MotorcycleLayup rather than hoz.
        ''' </summary>
        Public Property hoz() As Boolean
            Get
                Return m_MotorcycleLayup
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(m_MotorcycleLayup, value, "MotorcycleLayup", True)
            End Set
        End Property


#End Region


    End Class

End Namespace
