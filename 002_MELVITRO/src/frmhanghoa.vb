' Declares the controls for a DevComponents Office-style form and handles its construction and
' disposal. The constructor builds the controls through InitializeComponent, and Dispose releases
' the component container before handing off to the base form. The fields cover buttons, combo
' boxes with their items, text and integer editors, check boxes, grouping panels, a data grid with
' typed columns, a context menu, a picture box, a file dialog and a tooltip. Option Compare Text
' makes string comparisons in this source file case-insensitive, so "ABC" = "abc" evaluates to
' True.
Option Compare Text

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmhanghoa
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Typed as Object, so any member access on it is late-bound and resolved only at run time.
    ''' </summary>
    Dim link As Object = ""

    ''' <summary>
    ''' InitializeComponent must run before any control field is touched, because every WithEvents
    ''' field stays Nothing until it is assigned.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally guarantees the base form's cleanup runs even if disposing the component
        ' container throws.
        Try
            ' Components are released only on an explicit Dispose, not during finalization, and
            ' only if the container was ever assigned.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Passing disposing through lets the base form apply the same
            ' explicit-versus-finalizer distinction to its own resources.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses elsewhere in the partial class bind to these controls, and
    ''' assigning a new object to a field moves those handlers onto it.
    ''' </summary>
    Friend WithEvents btnthoat As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnedt As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnsua As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cbdonvi As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents txttendichvu As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents GroupPanel5 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents DataGridViewButtonXColumn1 As DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cbtheloai As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cbchungloai As DevComponents.DotNetBar.Controls.ComboBoxEx
    ''' <summary>
    ''' Items are kept as fields so code can refer to a specific entry of a combo box list by name
    ''' instead of by index.
    ''' </summary>
    Friend WithEvents ComboItem12 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem13 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem14 As DevComponents.Editors.ComboItem
    ''' <summary>
    ''' IntegerInput editors hold whole numbers, while grid columns Column4 and giavon are double
    ''' inputs, so a value copied from an editor into the grid widens from integer to double.
    ''' </summary>
    Friend WithEvents txtdongia As DevComponents.Editors.IntegerInput
    Friend WithEvents tb As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtmadichvu As DevComponents.Editors.IntegerInput
    Friend WithEvents GroupPanel2 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents cbnhaphang As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents cbbanhang As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents cbthaydoigia As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents cbnguyenlieu As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents cbsanpham As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents ckbinhoadon As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents GroupPanel3 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents ckbchothue As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtgiangay As DevComponents.Editors.IntegerInput
    Friend WithEvents cbdonvithue As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboItem1 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem5 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem6 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem8 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem9 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem10 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem11 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem16 As DevComponents.Editors.ComboItem
    Friend WithEvents txttienmoban As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtthoigiantre As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX10 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ckblamtronlen As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents ckblamtronchinhxac As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents txtdonvilamtro As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtgia1h As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX12 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX13 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX14 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txttimkiem As DevComponents.DotNetBar.Controls.TextBoxX
    ''' <summary>
    ''' Columns are declared in the order below. Reordering these fields does not move the grid
    ''' columns; their order is set when they are added to the grid.
    ''' </summary>
    Friend WithEvents dgv As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents btnxuatexcel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btntheloai As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX15 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtgiavon As DevComponents.Editors.IntegerInput
    Friend WithEvents txtmavach As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX16 As DevComponents.DotNetBar.LabelX
    ''' <summary>
    ''' A button column, unlike the label columns that follow, raises a cell click for each row's
    ''' button.
    ''' </summary>
    Friend WithEvents xoa As DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn
    Friend WithEvents Column1 As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents Column2 As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents Column4 As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn
    Friend WithEvents Column3 As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents Column5 As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    ''' <summary>
    ''' This combo box lives inside grid cells and is separate from the standalone ComboBoxEx
    ''' controls above.
    ''' </summary>
    Friend WithEvents cbbtheloaidgv As DevComponents.DotNetBar.Controls.DataGridViewComboBoxExColumn
    ''' <summary>
    ''' This is the only column built from the standard Windows Forms type rather than
    ''' DevComponents, so it edits as a plain text box.
    ''' </summary>
    Friend WithEvents mavach As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Six check-box columns, Column6 through Column11, hold per-row boolean flags in the grid.
    ''' </summary>
    Friend WithEvents Column6 As DevComponents.DotNetBar.Controls.DataGridViewCheckBoxXColumn
    Friend WithEvents Column7 As DevComponents.DotNetBar.Controls.DataGridViewCheckBoxXColumn
    Friend WithEvents Column8 As DevComponents.DotNetBar.Controls.DataGridViewCheckBoxXColumn
    Friend WithEvents Column9 As DevComponents.DotNetBar.Controls.DataGridViewCheckBoxXColumn
    Friend WithEvents Column10 As DevComponents.DotNetBar.Controls.DataGridViewCheckBoxXColumn
    Friend WithEvents Column11 As DevComponents.DotNetBar.Controls.DataGridViewCheckBoxXColumn
    Friend WithEvents giavon As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn
    Friend WithEvents chothue As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents btnsuanhieu As DevComponents.DotNetBar.ButtonX
    ''' <summary>
    ''' The menu holds the two items declared next. Which control shows it is set outside these
    ''' field declarations.
    ''' </summary>
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MenuinmavachToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Visual Basic accepts this Unicode identifier, so code referring to it must use the exact
    ''' accented spelling.
    ''' </summary>
    Friend WithEvents ĐổiMãHàngHóaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents logohh As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' The dialog only returns a chosen path; any loading of the file is done by the code that
    ''' calls it.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    ''' <summary>
    ''' A single ToolTip component supplies hover text for whichever controls are registered with
    ''' it.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
