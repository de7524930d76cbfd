' Declares the controls, Win32 message constants and a read-only line limit for a partial Windows
' Forms class marked as designer-generated. Text boxes, combo boxes, a check box and masked text
' boxes hold the form's entries, and many Label fields sit beside them.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class NF_Template
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls, and assigning a different control to
    ''' a field moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents tbTSeniorRater As TextBox
    Friend WithEvents Label64 As Label
    Friend WithEvents Label63 As Label
    Friend WithEvents Label68 As Label
    Friend WithEvents coTCommentsPitch As ComboBox
    Friend WithEvents cbTAutoSummary As CheckBox
    Friend WithEvents Label67 As Label
    Friend WithEvents coTDateCounseled As ComboBox
    Friend WithEvents Label69 As Label
    Friend WithEvents Label76 As Label
    Friend WithEvents Label75 As Label
    Friend WithEvents Label74 As Label
    Friend WithEvents Label73 As Label
    Friend WithEvents Label72 As Label
    Friend WithEvents Label71 As Label
    Friend WithEvents Label70 As Label
    Friend WithEvents Label32 As Label
    ''' <summary>
    ''' These fields are declared as plain Label controls, so they support only Label members and
    ''' events.
    ''' </summary>
    Friend WithEvents LineShape14 As Label
    Friend WithEvents LineShape13 As Label
    Friend WithEvents LineShape12 As Label
    Friend WithEvents LineShape11 As Label
    Friend WithEvents LineShape10 As Label
    Friend WithEvents LineShape9 As Label
    Friend WithEvents LineShape8 As Label
    Friend WithEvents LineShape7 As Label
    Friend WithEvents LineShape6 As Label
    Friend WithEvents LineShape5 As Label
    Friend WithEvents LineShape4 As Label
    Friend WithEvents LineShape3 As Label
    Friend WithEvents LineShape2 As Label
    Friend WithEvents LineShape1 As Label
    Friend WithEvents LineShape21 As Label
    Friend WithEvents LineShape20 As Label
    Friend WithEvents LineShape19 As Label
    Friend WithEvents LineShape18 As Label
    Friend WithEvents LineShape17 As Label
    Friend WithEvents LineShape16 As Label
    Friend WithEvents LineShape15 As Label
    Friend WithEvents LineShape25 As Label
    Friend WithEvents LineShape27 As Label
    Friend WithEvents LineShape26 As Label
    Friend WithEvents LineShape31 As Label
    Friend WithEvents LineShape32 As Label
    Friend WithEvents Label77 As Label
    Friend WithEvents Label50 As Label
    Friend WithEvents Label49 As Label
    Friend WithEvents Label36 As Label
    Friend WithEvents Label78 As Label
    Friend WithEvents Label79 As Label
    Friend WithEvents Label80 As Label
    Friend WithEvents Label100 As Label
    Friend WithEvents Label81 As Label
    Friend WithEvents Label82 As Label
    Friend WithEvents Label83 As Label
    Friend WithEvents Label98 As Label
    Friend WithEvents Label97 As Label
    Friend WithEvents tbTRSAddress1 As TextBox
    ''' <summary>
    ''' The phone, DSN and zip fields use MaskedTextBox so that typed input is checked against each
    ''' box's Mask property.
    ''' </summary>
    Friend WithEvents mbTRSPhone As MaskedTextBox
    Friend WithEvents mbTRSDSN As MaskedTextBox
    Friend WithEvents coTRSState As ComboBox
    Friend WithEvents mbTRSZipCd As MaskedTextBox
    Friend WithEvents tbTRSAddress2 As TextBox
    Friend WithEvents tbTRSCity As TextBox
    Friend WithEvents tbTRSAddress As TextBox
    Friend WithEvents Label84 As Label

    '----Constants
    Private Const EM_LINEINDEX As Integer = &HBB
    Private Const EM_GETLINECOUNT As Integer = &HBA

    ''' <summary>
    ''' As a ReadOnly field, it can be assigned only in its declaration or in a constructor of this
    ''' class, and it stays fixed after construction.
    ''' </summary>
    Public ReadOnly templateCommentLineMax As Integer

End Class
