' Message pair for SampleMethod2: RequestData carries a single SomeId and ResponseData an array of
' policy number strings, both built on the shared data bases and wrapped by Request and Response
' through the generic message bases. ResponseData's callbacks keep an empty array off the wire and
' leave callers an empty array instead of Nothing after serializing or deserializing.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace SampleService.SampleMethod2

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Declarations"

#End Region 'Declarations

#Region "Public Properties"

        ''' <summary>
        ''' An id of 0 is omitted and reads back as 0.
        ''' </summary>
        <DataMember(Name:="SomeId", EmitDefaultValue:=False)>
        Private m_SomeId As Integer
        Public Property SomeId As Integer
            Get
                Return m_SomeId
            End Get
            Set(ByVal value As Integer)
                m_SomeId = value
            End Set
        End Property


#End Region 'Public Properties

#Region "Public Methods"

#End Region 'Public Methods

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Declarations"

#End Region 'Declarations

#Region "Public Properties"

        <DataMember(Name:="PolicyNumbers", EmitDefaultValue:=False)>
        Private m_PolicyNumbers As String()
        Public Property PolicyNumbers As String()
            Get
                Return m_PolicyNumbers
            End Get
            Set(ByVal value As String())
                m_PolicyNumbers = value
            End Set
        End Property

#End Region 'Public Properties

#Region "Public Methods"

#End Region 'Public Methods

#Region "On Serialization Methods"

        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' Before writing, an empty array becomes Nothing so EmitDefaultValue False leaves the
            ' element out; Nothing fails the IsNot check and a non-empty array is sent as is. For
            ' example an empty array is omitted, while one holding a single number is written.
            If m_PolicyNumbers IsNot Nothing AndAlso (Not m_PolicyNumbers.Count > 0) Then
                m_PolicyNumbers = Nothing
            End If
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' After writing, an empty array replaces Nothing, so an array that was empty or
            ' Nothing before serialization is an empty array afterwards.
            If m_PolicyNumbers Is Nothing Then
                m_PolicyNumbers = New String() {}
            End If
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' A missing PolicyNumbers element leaves Nothing after reading; it becomes an empty
            ' array, so receivers can loop over it without a null check.
            If m_PolicyNumbers Is Nothing Then
                m_PolicyNumbers = New String() {}
            End If
        End Sub

#End Region 'On Serialization Methods

    End Class

    ''' <summary>
    ''' Retrieves policy numbers based on given data
    ''' </summary>
    <MessageContract(WrapperName:="SampleMethod2.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)


    End Class

    ''' <summary>
    ''' Responsible for retrieving requested searched policy numbers
    ''' </summary>
    <MessageContract(WrapperName:="SampleMethod2.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)


    End Class

End Namespace
