' Request payload for bulk cash application, with batch size and thread count shown in the
' debugger.
Imports System.Diagnostics
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Billing

Namespace SupportService.BulkApplyCash

	''' <summary>
	''' The request object for BulkApplyCash.
	''' </summary>
    <DebuggerDisplay("Batch Size {BatchSize} Threads {NumberOfThreads}")>
	<DataContract()>
	Public Class RequestData : Inherits RequestDataBase

#Region " Constructors "

		''' <summary>
		''' Creates a new instance of the class.
		''' </summary>
		''' <remarks></remarks>
		Public Sub New()
			MyBase.New()
		End Sub

#End Region

#Region " Fields "

        ''' <summary>
        ''' Each auto-property carries DataMember, so it serializes under its property name.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property ApplyCash As ApplyCash = Nothing

        ''' <summary>
        ''' Starts at 100, not zero, so it is sent unless set to 0.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property BatchSize As Integer = 100

        ''' <summary>
        ''' Starts at 3 threads and is likewise sent unless set to 0.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property NumberOfThreads As Byte = 3

        <DataMember(EmitDefaultValue:=False)>
        Public Property ProcessTable As Boolean

#End Region

	End Class

End Namespace
