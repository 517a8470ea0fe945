Imports System.Runtime.Serialization

Namespace PolicyService.CopyQuoteToNewQuote
    ''' <summary>
    ''' Request naming the quote to copy by PolicyId and PolicyImageNum, plus UsersId. Each value of
    ''' 0 is omitted, so it reads as unset.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' DataContractSerializer reads and writes these private fields, not the properties, so the
        ''' Name values set the wire names; renaming a field keeps the contract, but changing a Name
        ''' breaks it.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer

        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Integer

        ''' <summary>
        ''' When a member is absent from incoming data, its field stays at the Integer default of 0.
        ''' </summary>
        <DataMember(Name:="UsersId", EmitDefaultValue:=False)>
        Private m_UsersId As Integer

        ''' <summary>
        ''' The properties pass values straight through to the serialized fields with no checks, so
        ''' negative numbers are stored and sent as given.
        ''' </summary>
        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                m_PolicyId = value
            End Set
        End Property

        Public Property PolicyImageNum As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(value As Integer)
                m_PolicyImageNum = value
            End Set
        End Property

        Public Property UsersId As Integer
            Get
                Return m_UsersId
            End Get
            Set(value As Integer)
                m_UsersId = value
            End Set
        End Property

    End Class
End Namespace
