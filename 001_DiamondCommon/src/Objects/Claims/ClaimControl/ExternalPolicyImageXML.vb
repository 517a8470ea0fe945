' Holds one row keyed by a policy id and a policy image number, with a text payload in XMLString
' that maps to the serialized_object column. It only carries data: each setter passes the new
' value to the inherited SetFieldValue and each getter returns its backing field. There are no
' serialization callbacks, so a null or empty XMLString passes through as given.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Attributes
Namespace Objects.Claims.ClaimControl
    '''<summary>
    '''ExternalPolicyImageXML table
    '''</summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="ExternalPolicyImageXML")>
    <DataTable("connection_company", "ExternalPolicyImageXML", "", New String() {"policy_id", "policyimage_num"})>
    Public Class ExternalPolicyImageXML
        Inherits InsObject


        ' Constructor
        Public Sub New()

        End Sub

#Region " Class Implementation "

        '''<summary>
        '''PolicyId column
        '''</summary>
        <DataField("policy_id")>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Protected m_PolicyId As Int32
        ''' <summary>
        ''' PolicyId and PolicyImageNum back the two columns named in the DataTable attribute's
        ''' column array, policy_id and policyimage_num.
        ''' </summary>
        Public Property PolicyId() As Int32
            Get
                Return (m_PolicyId)
            End Get
            Set(Value As Int32)
                SetFieldValue(m_PolicyId, Value, "PolicyId", True)
            End Set
        End Property

        '''<summary>
        '''PolicyImageNum column
        '''</summary>
        <DataField("policyimage_num")>
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Protected m_PolicyImageNum As Int32
        Public Property PolicyImageNum() As Int32
            Get
                Return (m_PolicyImageNum)
            End Get
            Set(Value As Int32)
                SetFieldValue(m_PolicyImageNum, Value, "PolicyImageNum", True)
            End Set
        End Property

        '''<summary>
        '''XMLString column
        '''</summary>
        <DataField("serialized_object")>
        <DataMember(Name:="XMLString", EmitDefaultValue:=False)>
        Protected m_XMLString As String
        ''' <summary>
        ''' The property and data-member name is XMLString, but the column is serialized_object.
        ''' With EmitDefaultValue:=False, null text is omitted from serialized output.
        ''' </summary>
        Public Property XMLString() As String
            Get
                Return (m_XMLString)
            End Get
            Set(Value As String)
                SetFieldValue(m_XMLString, Value, "XMLString", True)
            End Set
        End Property


#End Region


    End Class 'ExternalPolicyImageXML
End Namespace
