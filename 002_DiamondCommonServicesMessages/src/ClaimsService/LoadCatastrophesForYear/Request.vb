Imports Diamond.Common.Services.ServiceContracts

Namespace ClaimsService.LoadCatastrophesForYear

    ''' <summary>
    ''' The serializer reads and writes the private field m_Year, not the Year property, because
    ''' only the field carries DataMember.
    ''' </summary>
    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Year zero is not sent; an unset Year and Year 0 both arrive as 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="Year", EmitDefaultValue:=False)>
        Private m_Year As Integer

        ''' <summary>
        ''' Accepts any integer without checks, so negative years pass through unchanged.
        ''' </summary>
        Public Property Year() As Integer
            Get
                Return Me.m_Year
            End Get
            Set(ByVal value As Integer)
                Me.m_Year = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Adds no members of its own; it ties RequestData to RequestBase under the wrapper name set
    ''' here.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="LoadCatastrophesForYear.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class
End Namespace
