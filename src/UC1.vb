' A Windows Forms user control, carrying a COM ProgId, that implements the engine's module
' property interface. This part holds its section and display-name constants, the state fields for
' dirty tracking, help and language text, address selection and restart detection, plus the
' constructor, the dispose override and the designer-declared controls. The constructor must build
' the controls before any of them is used.
#Region "Imports"
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports System
Imports ElnetoInterfaceEngine
Imports ElnetoInterfaceEngine.SIEMisc


#End Region 'Imports
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
<Global.System.Runtime.InteropServices.ProgId("UC1_NET.UC1")> _
Partial Public Class UC1
    Inherits System.Windows.Forms.UserControl
    Implements ElnetoInterfaceEngine.IModulePropAPI

#Region "    Constants"

    Const m_section As String = "EmailRedirect"
    Const m_friendlyName As String = "Mobile Email Redirect"

#End Region '   Constants
#Region "    Class Variables"

    ''' <summary>
    ''' Declared as Object, so any member accessed through it is resolved late, at run time.
    ''' </summary>
    Private m_host As Object
    Private m_isDirty As Boolean
    Private m_initializing As Boolean
    Private m_lastHotHelp As String
    Private m_errorState As String

    Private m_helpTexts As Collection
    Private m_langStrings As Collection

    Private m_inSelectAddressClick As Boolean
    Private m_synchronizeFolderList As Collection

    'these values are used to store a copy of the last known state
    'in order to determine whether a restart is indeed required
    Private m_restartRequired As Boolean
    Private m_savedText As String
#End Region 'Class Variables

    ''' <summary>
    ''' InitializeComponent creates the designer controls; until it runs, every WithEvents control
    ''' field is Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base class always releases its resources, even if disposing the
        ' components throws.
        Try
            ' When disposing is False the call comes from finalization, where other managed
            ' objects must not be touched.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblNeverSendInstructions As C1.Win.C1SuperTooltip.C1SuperLabel
    ''' <summary>
    ''' Controls sharing a digit form one pair of start and end time pickers with an "And" label.
    ''' WithEvents lets handlers declared with Handles receive their events.
    ''' </summary>
    Friend WithEvents dtOnlySendEndingAt4 As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblAnd4 As C1.Win.C1SuperTooltip.C1SuperLabel
    Friend WithEvents dtOnlySendStartingAt4 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtOnlySendEndingAt3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblAnd3 As C1.Win.C1SuperTooltip.C1SuperLabel
    Friend WithEvents dtOnlySendStartingAt3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtOnlySendEndingAt2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblAnd2 As C1.Win.C1SuperTooltip.C1SuperLabel
    Friend WithEvents dtOnlySendStartingAt2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtOnlySendEndingAt1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblAnd1 As C1.Win.C1SuperTooltip.C1SuperLabel
    Friend WithEvents cmdSelectAddress As C1.Win.C1Input.C1Button

End Class
