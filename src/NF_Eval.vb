' Declares the designer half of a Windows Forms form: its controls as WithEvents fields, two Win32
' edit-control message codes and a change flag. WithEvents lets Handles clauses in the other part
' of the partial class bind to these controls' events. Option Strict Off allows late binding and
' implicit narrowing conversions throughout this file.
Option Strict Off
Option Explicit On

Imports System
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class NF_Eval
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every LineShape field is typed as Label, so each acts as an ordinary label with only Label
    ''' members.
    ''' </summary>
    Friend WithEvents LineShape61 As System.Windows.Forms.Label
    Friend WithEvents LineShape60 As System.Windows.Forms.Label
    Friend WithEvents LineShape59 As System.Windows.Forms.Label
    Friend WithEvents LineShape58 As System.Windows.Forms.Label
    Friend WithEvents LineShape57 As System.Windows.Forms.Label
    Friend WithEvents LineShape56 As System.Windows.Forms.Label
    Friend WithEvents LineShape55 As System.Windows.Forms.Label
    Friend WithEvents LineShape54 As System.Windows.Forms.Label
    Friend WithEvents LineShape53 As System.Windows.Forms.Label
    Friend WithEvents LineShape52 As System.Windows.Forms.Label
    Friend WithEvents LineShape51 As System.Windows.Forms.Label
    Friend WithEvents LineShape50 As System.Windows.Forms.Label
    Friend WithEvents LineShape49 As System.Windows.Forms.Label
    Friend WithEvents LineShape48 As System.Windows.Forms.Label
    Friend WithEvents LineShape47 As System.Windows.Forms.Label
    Friend WithEvents LineShape46 As System.Windows.Forms.Label
    Friend WithEvents LineShape45 As System.Windows.Forms.Label
    Friend WithEvents LineShape44 As System.Windows.Forms.Label
    Friend WithEvents LineShape43 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents lblBlock51Phone As System.Windows.Forms.Label
    ''' <summary>
    ''' Phone and zip use MaskedTextBox, so typed input is shaped by each control's Mask.
    ''' </summary>
    Friend WithEvents mbERSPhone As System.Windows.Forms.MaskedTextBox
    Friend WithEvents coERSState As System.Windows.Forms.ComboBox
    Friend WithEvents mbERSZipCd As System.Windows.Forms.MaskedTextBox
    Friend WithEvents tbERSCity As System.Windows.Forms.TextBox
    Friend WithEvents tbERSAddress2 As System.Windows.Forms.TextBox
    Friend WithEvents tbERSAddress1 As System.Windows.Forms.TextBox

#Region "Constants"
    ''' <summary>
    ''' These are standard Win32 edit-control messages: sent to a text box handle, EM_LINEINDEX
    ''' returns a line's first character index and EM_GETLINECOUNT returns the line count.
    ''' </summary>
    Private Const EM_LINEINDEX As Integer = &HBB
    Private Const EM_GETLINECOUNT As Integer = &HBA
#End Region

    ' Local variables  
    Dim DataHasChanged As Boolean

End Class
