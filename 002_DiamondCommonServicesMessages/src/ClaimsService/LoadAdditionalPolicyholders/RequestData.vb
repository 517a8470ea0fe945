Imports System.Runtime.Serialization

Namespace ClaimsService.LoadAdditionalPolicyholders
    ''' <summary>
    ''' The serializer reads and writes the private fields below by their DataMember names rather
    ''' than through the properties, so the message names stay fixed even if a field or property is
    ''' renamed.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' All three default to zero, which is omitted from the message and read back as zero. Zero
        ''' therefore cannot be told apart from unset.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer = Nothing
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Integer = Nothing
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As Integer = Nothing


        ''' <summary>
        ''' Each property passes values straight through to its field with no range check, so
        ''' negative values are stored and serialized unchanged.
        ''' </summary>
        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                ' Whatever is set here is what gets serialized, since nothing else in the class
                ' reads or changes these fields.
                m_PolicyId = value
            End Set
        End Property

        Public Property PolicyImageNum() As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal value As Integer)
                m_PolicyImageNum = value
            End Set
        End Property

        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                m_ClaimControlId = value
            End Set
        End Property

    End Class

End Namespace
