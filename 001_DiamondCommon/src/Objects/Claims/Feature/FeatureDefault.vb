' Holds one row's identifier, company-state-LOB id and description, each mapped to a column by
' DataField and exposed through properties that set via SetFieldValue. The three serialization
' callbacks keep Dscr as either a real description or String.Empty in memory, while letting a
' blank description be left out of the written data.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Feature
    ''' <summary>
    ''' ClaimFtrDefault from connection_company
    ''' </summary>
    <DataContract(Name:="ClaimFeatureDefault", [Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable()> _
    <DataFieldMissing("added_date", "pcadded_date")>
    <DataTable("connection_company", "ClaimFtrDefault", "claimftrdefault_id", "claimftrdefault_id")> _
    Public Class FeatureDefault
        Inherits InsObject

        <DataField("claimftrdefault_id"), DataMember(Name:="FeatureDefaultID", EmitDefaultValue:=False)> _
        Protected m_FeatureDefaultID As Integer

        <DataField("companystatelob_id"), DataMember(Name:="CompanystatelobID", EmitDefaultValue:=False)> _
        Protected m_CompanystatelobID As Integer

        ''' <summary>
        ''' Dscr is the only string and has no initializer, so a new instance holds Nothing until it
        ''' is set, whereas a deserialized one holds String.Empty.
        ''' </summary>
        <DataField("dscr"), DataMember(Name:="Dscr", EmitDefaultValue:=False)> _
        Protected m_Dscr As String


        Public Property FeatureDefaultID As Integer
            Get
                Return m_FeatureDefaultID
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_FeatureDefaultID, value, "FeatureDefaultID")
            End Set
        End Property

        Public Property CompanystatelobID As Integer
            Get
                Return m_CompanystatelobID
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_CompanystatelobID, value, "CompanystatelobID")
            End Set
        End Property

        Public Property Dscr As String
            Get
                Return m_Dscr
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Dscr, value, "Dscr")
            End Set
        End Property

        ''' <summary>
        ''' Called when we serialize this class is putting data on the wire.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Blank or whitespace descriptions become Nothing so that EmitDefaultValue False omits
            ' Dscr; OnSerializedMethod then puts back String.Empty, so "  " is left as "".
            If (String.IsNullOrWhiteSpace(m_Dscr)) Then m_Dscr = Nothing
        End Sub

        ''' <summary>
        ''' Called after this class has been serialized.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            If (m_Dscr Is Nothing) Then m_Dscr = String.Empty

        End Sub
        ''' <summary>
        ''' Called after this class has been deserialized.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

            ' An omitted Dscr deserializes as Nothing and is set to String.Empty here.
            If (m_Dscr Is Nothing) Then m_Dscr = String.Empty

        End Sub

        ''' <summary>
        ''' Creates a new instance of the FeatureDefault class.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub


    End Class

End Namespace
