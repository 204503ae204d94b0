Imports System.IO.Compression
Imports System.Runtime.InteropServices
Imports System.Reflection
Imports Microsoft.Win32

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Field initializers run once, after the base Form constructor and before InitializeComponent.
    ''' This field therefore holds a copy of the saved setting taken at startup. A later change to
    ''' My.Settings.TalkDelay is not seen here unless this field is assigned again.
    ''' </summary>
    Public TalkDelay As Double = My.Settings.TalkDelay
    ''' <summary>
    ''' Like TalkDelay, this is a copy of the saved setting taken at startup, not a live link to it.
    ''' </summary>
    Public ESPDelay As Double = My.Settings.ESPDelay
    Dim WorldNotFound As Boolean = False
    ''' <summary>
    ''' One Random is kept for the life of the form. On .NET Framework, Random objects created in
    ''' quick succession can share a time-based seed and repeat the same picks, so draws should
    ''' reuse this instance.
    ''' </summary>
    Dim rnd As New Random()
    ''' <summary>
    ''' A String field starts as Nothing, not an empty string, until something assigns it.
    ''' </summary>
    Dim GetHost As String

    '##############################################################################################################################################################################################
    '   API Declarations - Do not change/delete anything below unless you know what you are doing with API prototypes
        #Region "API Stuff"
        '--> The below must appear in each project in your module.
        '-------------------------------------------------------------------------
        Private Declare Function DapiStart Lib "vzdapi.dll" (ByVal AppName As String) As Boolean
        Private Declare Function DapiStop Lib "vzdapi.dll" () As Integer
        ''' <summary>
        ''' A Boolean return from a Declare is marshaled as a 4-byte Win32 BOOL, so any nonzero
        ''' value reads as True.
        ''' </summary>
        Private Declare Function DapiIsVZThere Lib "vzdapi.dll" () As Boolean
        ''' <summary>
        ''' A Declare without Ansi, Unicode or Auto marshals strings as ANSI. Text with characters
        ''' outside the system code page may not pass through intact. The same applies to every
        ''' string argument in this region.
        ''' </summary>
        Private Declare Function DapiGetText Lib "vzdapi.dll" (ByVal Buffer As String, ByVal length As Integer, ByVal Timeout As Integer) As String
        '-------------------------------------------------------------------------
        'Use these functions - Must set your icon(s) for these buttons
        Private Declare Function DapiSpeak Lib "vzdapi.dll" (ByVal txt As String, ByVal Timeout As Integer) As Boolean
        Private Declare Function DapiESP Lib "vzdapi.dll" (ByVal Avatar As String, ByVal txt As String, ByVal Timeout As Integer) As Boolean
        '-------------------------------------------------------------------------
        #End Region
    '    End of Declarations
    ' ##############################################################################################################################################################################################

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base Form still releases its window resources if
        ' disposing a component throws.
        Try
            ' disposing is False when this runs from the finalizer, and other managed objects must
            ' not be touched then. components stays Nothing when the designer has added nothing to
            ' it, hence the check.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
