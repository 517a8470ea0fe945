' Base for request and response payloads, deriving from InsObject and re-declaring its public
' surface with EditorBrowsable Never so those members stay out of IntelliSense on payload types.
' Each member forwards to the InsObject or Object implementation; Commit, RollBack and Start go to
' MyBase.TransactionManager, and MakeCopy goes to CopyObjectByType. Members marked Overrides keep
' virtual dispatch, while Shadows members are chosen by the static type of the reference, so a
' caller holding an InsObject reference reaches the base member directly.
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

<Serializable()>
<DataContract()>
Public Class RequestResponseDataBase
    Inherits InsObject

#Region "Hidden Members"

    ''' <summary>
    ''' IsNew and IsEmpty override only to add the browsable attribute and return the base value
    ''' unchanged.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Overrides ReadOnly Property IsNew As Boolean
        Get
            Return MyBase.IsNew
        End Get
    End Property

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Overrides ReadOnly Property IsEmpty As Boolean
        Get
            Return MyBase.IsEmpty
        End Get
    End Property

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Shadows ReadOnly Property ExtendedProperties As ExtendedProperties
        Get
            Return MyBase.ExtendedProperties
        End Get
    End Property

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Shadows Function Clone() As Object
        Return MyBase.Clone()
    End Function

    ''' <summary>
    ''' Commit, RollBack and Start appear as payload members but act on the inherited
    ''' TransactionManager.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Shadows Sub Commit()
        MyBase.TransactionManager.Commit()
    End Sub

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Shadows Sub RollBack()
        MyBase.TransactionManager.RollBack()
    End Sub

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Shadows Sub Start()
        MyBase.TransactionManager.Start()
    End Sub

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Shadows Sub Dispose()
        MyBase.Dispose()
    End Sub

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Shadows Function IsEqualTo(ByVal o As InsObject) As Boolean
        Return MyBase.IsEqualTo(o)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Shadows Function Equals(ByVal o As Object) As Boolean
        Return MyBase.Equals(o)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Shared Shadows Function Equals(ByVal o1 As Object, ByVal o2 As Object) As Boolean
        Return Object.Equals(o1, o2)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Shared Shadows Function ReferenceEquals(ByVal o1 As Object, ByVal o2 As Object) As Boolean
        Return Object.ReferenceEquals(o1, o2)
    End Function

    ''' <summary>
    ''' Fill passes replaceKeys through unchanged, False when omitted.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Overrides Sub Fill(ByVal sourceObject As Object, Optional ByVal replaceKeys As Boolean = False)
        MyBase.Fill(sourceObject, replaceKeys)
    End Sub

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Shadows Sub LoadFromFile(ByVal fileName As String)
        MyBase.LoadFromFile(fileName)
    End Sub

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Overrides Function GetHashCode() As Integer
        Return MyBase.GetHashCode()
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Overrides Function ToString() As String
        Return MyBase.ToString()
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Overrides Function ToDataContractXML(Optional ByVal emitDefaultValues As Boolean = False) As String
        Return MyBase.ToDataContractXML(emitDefaultValues)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Overrides Function FromDataContract(ByVal xml As String) As InsObject
        Return MyBase.FromDataContract(xml)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Shadows Function GetValue(ByVal memberName As String) As Object
        Return MyBase.GetValue(memberName)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Shadows Function SetValue(ByVal memberName As String, ByVal value As Object) As Boolean
        Return MyBase.SetValue(memberName, value)
    End Function

    ''' <summary>
    ''' MakeCopy passes retType, Nothing when omitted, straight to CopyObjectByType.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Shadows Function MakeCopy(Optional ByVal retType As Type = Nothing) As Object
        Return MyBase.CopyObjectByType(retType)
    End Function

    ''' <summary>
    ''' ParseToValue keeps the base defaults: no defaultValue and niceAutoInc True.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Shadows Function ParseToValue(ByVal value As String, Optional ByVal defaultValue As Object = Nothing, Optional ByVal niceAutoInc As Boolean = True) As Object
        Return MyBase.ParseToValue(value, defaultValue, niceAutoInc)
    End Function

    ''' <summary>
    ''' Casting to Object binds the call to Object.GetType, which cannot be overridden, so it
    ''' returns the runtime type; calling GetType on Me here would bind to this shadowing method and
    ''' call itself.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Shadows Function [GetType]() As Type
        Return DirectCast(Me, Object).GetType()
    End Function

#End Region 'Hidden Members

End Class
