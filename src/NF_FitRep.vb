' Declares part of a Windows Forms form holding address, ZIP, DSN and phone inputs with their
' captions, plus two edit-control message codes and a change flag.
Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class NF_FitRep
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets this form's methods handle these controls' events through Handles clauses.
    ''' </summary>
    Friend WithEvents mbFRSZipCd As System.Windows.Forms.MaskedTextBox
    Friend WithEvents tbFRSCity As System.Windows.Forms.TextBox
    Friend WithEvents tbFRSAddress2 As System.Windows.Forms.TextBox
    Friend WithEvents tbFRSAddress1 As System.Windows.Forms.TextBox
    Friend WithEvents lblBlock51DSN As System.Windows.Forms.Label
    Friend WithEvents mbFRSDSN As System.Windows.Forms.MaskedTextBox
    Friend WithEvents lblBlock51Phone As System.Windows.Forms.Label
    Friend WithEvents mbFRSPhone As System.Windows.Forms.MaskedTextBox

    ''' <summary>
    ''' These are Win32 edit-control messages: EM_LINEINDEX returns a line's first character index,
    ''' and EM_GETLINECOUNT returns the line count.
    ''' </summary>
    Private Const EM_LINEINDEX = &HBB        'Global API Constant
    Private Const EM_GETLINECOUNT = &HBA     'Global API Constant

    ''' <summary>
    ''' Starts as False when the form is created.
    ''' </summary>
    Private DataHasChanged As Boolean

End Class
