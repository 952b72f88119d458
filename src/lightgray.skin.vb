' Supplies an ASP.NET page theme with no control skins and one linked stylesheet, exposing both
' through the overridden PageTheme properties that the framework reads when it applies the theme.
Namespace ASP

    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class LightGrayTheme
        Inherits System.Web.UI.PageTheme

        Private __controlSkins As System.Collections.Specialized.HybridDictionary
        Private __linkedStyleSheets As String()
        Private Shared __initialized As Boolean

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Sub New()
            ' Starts with capacity zero, and nothing in this class adds entries, so the theme
            ' gives skins to no control.
            __controlSkins = New System.Collections.Specialized.HybridDictionary(0)
            ' The leading "~/" makes this path relative to the application root rather than to the
            ' page.
            Me.__linkedStyleSheets = New String() {"~/App_Themes/LightGrayTheme/lightgray.css"}
            If Not __initialized Then
                __initialized = True
            End If
        End Sub

        Protected Overrides ReadOnly Property AppRelativeTemplateSourceDirectory As String
            Get
                Return "/maxblox/App_Themes/LightGrayTheme/"
            End Get
        End Property

        Protected Overrides ReadOnly Property ControlSkins As System.Collections.IDictionary
            Get
                Return __controlSkins
            End Get
        End Property

        Protected Overrides ReadOnly Property LinkedStyleSheets As String()
            Get
                Return __linkedStyleSheets
            End Get
        End Property

    End Class

End Namespace
