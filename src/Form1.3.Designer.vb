Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DeleteNameToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListCalledNamesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DeleteNameToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RichTextBoxAddPrizes As System.Windows.Forms.RichTextBox
    Friend WithEvents GroupBoxBoxCaller As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBoxActivatePrizes As System.Windows.Forms.CheckBox
    Friend WithEvents btnAddPrizesRandomly As System.Windows.Forms.Button
    Friend WithEvents btnAddPrizesInOrder As System.Windows.Forms.Button
    Friend WithEvents MoveNameToNewNamesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ShowPrizesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnCallBoxesEnable As System.Windows.Forms.Button
    Friend WithEvents ResetWinnersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip6 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Call2NamesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Call3NamesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Call4NamesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Call5NamesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Call6NamesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CallFinalResetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnMacro16 As System.Windows.Forms.Button
    Friend WithEvents btnMacro15 As System.Windows.Forms.Button
    Friend WithEvents btnMacro14 As System.Windows.Forms.Button
    Friend WithEvents btnMacro13 As System.Windows.Forms.Button
    Friend WithEvents btnMacro12 As System.Windows.Forms.Button
    Friend WithEvents btnMacro11 As System.Windows.Forms.Button
    Friend WithEvents btnMacro10 As System.Windows.Forms.Button
    Friend WithEvents btnMacro9 As System.Windows.Forms.Button
    Friend WithEvents btnMacro8 As System.Windows.Forms.Button
    Friend WithEvents btnMacro7 As System.Windows.Forms.Button
    Friend WithEvents btnMacro6 As System.Windows.Forms.Button
    Friend WithEvents btnMacro5 As System.Windows.Forms.Button
    Friend WithEvents btnMacro4 As System.Windows.Forms.Button
    Friend WithEvents btnMacro3 As System.Windows.Forms.Button
    Friend WithEvents btnMacro2 As System.Windows.Forms.Button
    Friend WithEvents btnMacro1 As System.Windows.Forms.Button
    Friend WithEvents MoveNameToNewNamesToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MoveNameToCalledToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
