' Declares the IVersionDataManager web service binding, keyed by an integer versionId. Unlike the
' other contracts, GetData is a Sub that returns its result through a ByRef DataSet rather than a
' return value.
Imports Diamond.Common.StaticDataManager.Objects
Imports System.Web.Services

Namespace Global.Diamond.Common.StaticDataManager.Interfaces

    <WebServiceBinding(Name:="IVersionDataManager", Namespace:="http://www.vendor.example/diamond/VersionDataManager")> _
    Public Interface IVersionDataManager

        <WebMethod()> Sub ValidateHashes(ByVal versionId As Integer, ByRef dataUpdatesCommon As DataSet)

        <WebMethod()> Sub GetData(ByVal versionId As Integer, ByRef commonData As DataSet)

        <WebMethod()> Sub ClearDataAsRoot()

        <WebMethod()> Sub ClearData(rootClearer As Boolean)

    End Interface
End Namespace
