' Request data for loading a policy's future events, with a flag to include deleted items.
#Region " Imports "

Imports System.Runtime.Serialization
Imports System.ServiceModel

#End Region

#Region " LoadFutureEvents "

Namespace PolicyService.LoadFutureEvents

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' With no Name given, the property names become the element names. Both members are
        ''' written only when True or not zero.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property IncludeDeletedItems As Boolean

        <DataMember(EmitDefaultValue:=False)>
        Public Property PolicyId As Integer

    End Class

End Namespace

#End Region
