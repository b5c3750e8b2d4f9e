Partial Class scm_Items
    Inherits System.Windows.Forms.Form

    Friend WithEvents ComboBoxItemModel As System.Windows.Forms.ComboBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxItemSize As System.Windows.Forms.ComboBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxItemLocation As System.Windows.Forms.ComboBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxItemAccountsGroup As System.Windows.Forms.ComboBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxItemCount As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents TextBoxReOrderLevel1 As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents TextBoxReOrderLevel2 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxItemSourceType As System.Windows.Forms.ComboBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxItemGroup As System.Windows.Forms.ComboBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxItemSubGroup As System.Windows.Forms.ComboBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents TextBoxItemSerialNo As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxItemManufacturer As System.Windows.Forms.ComboBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxItemOrigin As System.Windows.Forms.ComboBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents TextBoxItemLength As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents TextBoxItemWidth As System.Windows.Forms.TextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents TextBoxItemHeight As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents TextBoxItemWeight As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxItemLengthType As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxItemWidthType As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxItemHeightType As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxItemWeightType As System.Windows.Forms.ComboBox
    Friend WithEvents LabelDepartmentName As System.Windows.Forms.Label
    Friend WithEvents ButtonPrintLabel As System.Windows.Forms.Button
    Friend WithEvents CheckBoxShowReport As System.Windows.Forms.CheckBox
End Class
