' Declares the Windows Forms surface of a test form: the designer-style control fields, a Dispose
' override that releases the designer component container, and a few plain fields for values
' shared across the rest of the partial class. With Option Compare Text, every string comparison
' with = or Like in this file ignores case, so "ok" and "OK" compare equal.
Option Compare Text

Imports System.IO.Ports
Imports Newtonsoft.Json


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Testfrm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form's Dispose still runs if releasing the
        ' container throws, so window handles and child controls are still released.
        Try
            ' The container is released only when disposing is True, which is an explicit Dispose
            ' call rather than finalization. The Nothing check covers a form whose designer code
            ' never created the container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses anywhere in the partial class attach to these controls'
    ''' events. Friend lets other code in the same assembly reach each control directly.
    ''' </summary>
    Friend WithEvents RBVR As System.Windows.Forms.RadioButton
    Friend WithEvents TestConnect485 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents RB2200 As System.Windows.Forms.RadioButton
    Friend WithEvents RTBDIAGNOSTIC As System.Windows.Forms.RichTextBox
    Friend WithEvents BuDiagnostics As System.Windows.Forms.Button
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents TBATCOMMAND As System.Windows.Forms.TextBox
    Friend WithEvents BuCR As System.Windows.Forms.Button
    Friend WithEvents BuClearCDiag As System.Windows.Forms.Button
    Friend WithEvents BuSelfDiag As System.Windows.Forms.Button
    Friend WithEvents BuExitDiag As System.Windows.Forms.Button
    Friend WithEvents CBg3Mode As System.Windows.Forms.CheckBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents CBUpdateComsDiag As System.Windows.Forms.ComboBox
    Friend WithEvents BuSSLCert As System.Windows.Forms.Button
    Friend WithEvents SSLOpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    ''' <summary>
    ''' Windows Forms timers raise Tick on the UI thread, so Tick handlers can update these controls
    ''' without marshalling.
    ''' </summary>
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents testPortsComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents BuCtrlZ As System.Windows.Forms.Button
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents La4903PTE1 As System.Windows.Forms.Label
    Friend WithEvents La4903PTE2 As System.Windows.Forms.Label
    Friend WithEvents Bu4903RLY2 As System.Windows.Forms.Button
    Friend WithEvents Bu4903RLY1 As System.Windows.Forms.Button
    Friend WithEvents LaKeypadC As System.Windows.Forms.Label
    Friend WithEvents LaKeypad0 As System.Windows.Forms.Label
    Friend WithEvents LaKeypadE As System.Windows.Forms.Label
    Friend WithEvents LaKeypad9 As System.Windows.Forms.Label
    Friend WithEvents LaKeypad8 As System.Windows.Forms.Label
    Friend WithEvents LaKeypad7 As System.Windows.Forms.Label
    Friend WithEvents LaKeypad6 As System.Windows.Forms.Label
    Friend WithEvents LaKeypad5 As System.Windows.Forms.Label
    Friend WithEvents LaKeypad4 As System.Windows.Forms.Label
    Friend WithEvents LaKeypad3 As System.Windows.Forms.Label
    Friend WithEvents LaKeypad2 As System.Windows.Forms.Label
    Friend WithEvents LaKeypad1 As System.Windows.Forms.Label
    Friend WithEvents Bu4903Comm As System.Windows.Forms.Button
    Friend WithEvents BuNoATorCR As System.Windows.Forms.Button
    Friend WithEvents TBNoATorCR As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents BuRec As System.Windows.Forms.Button
    Friend WithEvents BuStopRec As System.Windows.Forms.Button
    Friend WithEvents BuPlay As System.Windows.Forms.Button
    Friend WithEvents RB2870 As System.Windows.Forms.RadioButton
    Friend WithEvents RBResolute As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents BuSIM As System.Windows.Forms.Button

    ''' <summary>
    ''' Public fields can be read and written by any code holding this form instance. They start as
    ''' 0 or Nothing until assigned.
    ''' </summary>
    Public SignalLev As Integer
    Public TestClockVal As String
    ''' <summary>
    ''' Dim at class level makes these fields Private to this class, across all its partial parts.
    ''' DiagnosticMode starts False and the Integers start at 0.
    ''' </summary>
    Dim DiagnosticMode As Boolean
    Dim DiagnosticRefresh As Integer
    Dim testTimeout As Integer
    Dim GotSignalLevel As Integer
    Public TestReturn As String
End Class
