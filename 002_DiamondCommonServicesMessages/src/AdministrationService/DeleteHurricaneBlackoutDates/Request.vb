' Defines the request for deleting hurricane blackout date records. RequestData carries the ids to
' delete as a list, together with an asynchronous-processing flag. HurricaneBlackoutId gives a
' single-id view over that list and is not serialized itself.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.Collections.ObjectModel

Namespace AdministrationService.DeleteHurricaneBlackoutDates

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Only Nothing is omitted. An empty list is not the default value, so it is still written.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property BlackoutIdentifiers As Collection(Of Integer) = New Collection(Of Integer)

        ''' <summary>
        ''' The getter yields the first listed id. The setter appends rather than replaces, and it
        ''' ignores values of zero or less as well as duplicates. For example, with the list {5},
        ''' setting 7 gives {5, 7}, but the getter still returns 5; setting 5 again or 0 leaves the
        ''' list as it is.
        ''' </summary>
        Public Property HurricaneBlackoutId As Integer
            Get
                ' Returns 0 when the list is empty or was not sent.
                If Me.BlackoutIdentifiers Is Nothing Then Return 0
                Return Me.BlackoutIdentifiers.FirstOrDefault
            End Get
            Set(ByVal value As Integer)
                If (value > 0 AndAlso Me.BlackoutIdentifiers Is Nothing) Then
                    Me.BlackoutIdentifiers = New Collection(Of Integer)
                End If
                If (value > 0 AndAlso Not (Me.BlackoutIdentifiers.Contains(value))) Then
                    Me.BlackoutIdentifiers.Add(value)
                End If
            End Set
        End Property

        <DataMember(EmitDefaultValue:=False)>
        Public Property ProcessAsynchronously As Boolean

    End Class

    <MessageContract(WrapperName:="DeleteHurricaneBlackoutDates.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

End Namespace
