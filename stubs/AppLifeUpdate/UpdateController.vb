' Stand-in for the commercial AppLife Update controller components that Form1.Designer.vb
' configures. It holds the properties the designer sets and nothing more: it contacts no
' update server, checks for nothing and applies nothing.
Imports System.ComponentModel
Imports System.Drawing

Namespace Kjs.AppLife.Update.Controller

    Public Enum UpdateElevationType
        Minimal
    End Enum

    Public Class UpdateController
        Inherits Component

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property ApplicationId As Guid
        Public Property BypassProxyOnLocal As Boolean
        Public Property ElevationType As UpdateElevationType
        Public Property PublicKeyToken As String
        Public Property UpdateLocation As String
        Public Property UpdateLocationPassword As String
        Public Property UpdateLocationUserName As String
        Public Property UseHostAssemblyVersion As Boolean
    End Class

    Public Class UpdateNotifyIconDisplay
        Inherits Component
        Implements ISupportInitialize

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property ApplicationName As String
        Public Property NoUpdateCustomText As String
        Public Property NoUpdateIcon As Icon
        Public Property NoUpdateImageLarge As Image
        Public Property ReadyToApplyCustomText As String
        Public Property ReadyToApplyIcon As Icon
        Public Property ReadyToApplyImageLarge As Image
        Public Property SummaryCustomText As String
        Public Property UpdateController As UpdateController

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
