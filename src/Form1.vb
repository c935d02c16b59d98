Option Strict Off
Option Explicit On 

Partial Public Class Form1
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' WithEvents lets handlers bind with Handles clauses; assigning a different control to one of
    ''' these fields moves those handlers to it.
    ''' </summary>
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
	Friend WithEvents ToolBarButton9 As System.Windows.Forms.ToolBarButton
	Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TextBox24 As System.Windows.Forms.TextBox
	Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TextBox25 As System.Windows.Forms.TextBox
    Friend WithEvents ToolBarButton10 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton11 As System.Windows.Forms.ToolBarButton
	''' <summary>
	''' ToolBar has no separator class, so separators are ToolBarButton objects and still count
	''' among the toolbar's buttons.
	''' </summary>
	Friend WithEvents Separator1 As System.Windows.Forms.ToolBarButton
	Friend WithEvents Separator2 As System.Windows.Forms.ToolBarButton
End Class
