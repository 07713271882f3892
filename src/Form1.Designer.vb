<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DateLabel = New System.Windows.Forms.Label()
        Me.DeliveryTextBox = New System.Windows.Forms.TextBox()
        Me.PlantComboBox = New System.Windows.Forms.ComboBox()
        Me.LocationComboBox = New System.Windows.Forms.ComboBox()
        Me.AssignButton = New System.Windows.Forms.Button()
        Me.PickButton = New System.Windows.Forms.Button()
        Me.FindPickDeliveryTextBox = New System.Windows.Forms.TextBox()
        Me.PickDateLabel = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.FindPickButton = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.ExitButton = New System.Windows.Forms.Button()
        Me.ExportButton = New System.Windows.Forms.Button()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ReprintFindDeliveryButton = New System.Windows.Forms.Button()
        Me.ReprintButton = New System.Windows.Forms.Button()
        Me.ReprintFindDeliveryTextBox = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.ReprintPlantTextBox = New System.Windows.Forms.TextBox()
        Me.ReprintLocationTextBox = New System.Windows.Forms.TextBox()
        Me.PickLocationTextBox = New System.Windows.Forms.TextBox()
        Me.PickPlantTextBox = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.PickDeliveryTextBox = New System.Windows.Forms.TextBox()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PreviewButton = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.ExportPickedButton = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.DataGridView3 = New System.Windows.Forms.DataGridView()
        Me.ExportAllButton = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.FromDateTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.ToDateTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.UpdateDeliveriesRackButton = New System.Windows.Forms.Button()
        Me.UpdateDeliveriesPickedButton = New System.Windows.Forms.Button()
        Me.DisplayAllButton = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.ReprintDeliveryTextBox = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.PrintDocument2 = New System.Drawing.Printing.PrintDocument()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.UpdateDeliveryTextBox = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.UpdateLocationTextBox = New System.Windows.Forms.TextBox()
        Me.UpdatePlantTextBox = New System.Windows.Forms.TextBox()
        Me.UpdateFindDeliveryButton = New System.Windows.Forms.Button()
        Me.UpdateButton = New System.Windows.Forms.Button()
        Me.UpdateFindDeliveryTextBox = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.UpdateNewLocationComboBox = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.UpdatePickDateTextBox = New System.Windows.Forms.TextBox()
        Me.CancelButton = New System.Windows.Forms.Button()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(42, 168)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Delivery"
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(59, 206)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(36, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Plant"
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(40, 242)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 16)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Location"
        '
        'DateLabel
        '
        Me.DateLabel.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.DateLabel.AutoSize = True
        Me.DateLabel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateLabel.Location = New System.Drawing.Point(98, 266)
        Me.DateLabel.Name = "DateLabel"
        Me.DateLabel.Size = New System.Drawing.Size(0, 16)
        Me.DateLabel.TabIndex = 3
        Me.DateLabel.Visible = False
        '
        'DeliveryTextBox
        '
        Me.DeliveryTextBox.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.DeliveryTextBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DeliveryTextBox.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DeliveryTextBox.Location = New System.Drawing.Point(101, 165)
        Me.DeliveryTextBox.MaxLength = 16
        Me.DeliveryTextBox.Name = "DeliveryTextBox"
        Me.DeliveryTextBox.Size = New System.Drawing.Size(121, 23)
        Me.DeliveryTextBox.TabIndex = 4
        '
        'PlantComboBox
        '
        Me.PlantComboBox.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PlantComboBox.BackColor = System.Drawing.Color.White
        Me.PlantComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PlantComboBox.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PlantComboBox.FormattingEnabled = True
        Me.PlantComboBox.Items.AddRange(New Object() {"FV56", "FW61", "FW62", "FW63", "FW64", "FW65", "FW80", "FW81", "FW83", "FW84", "FW85", "FW86", "FW88", "FW93", "FW96", "FW97", "FW98", "FW99"})
        Me.PlantComboBox.Location = New System.Drawing.Point(101, 203)
        Me.PlantComboBox.Name = "PlantComboBox"
        Me.PlantComboBox.Size = New System.Drawing.Size(121, 24)
        Me.PlantComboBox.TabIndex = 5
        '
        'LocationComboBox
        '
        Me.LocationComboBox.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LocationComboBox.BackColor = System.Drawing.Color.White
        Me.LocationComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LocationComboBox.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LocationComboBox.FormattingEnabled = True
        Me.LocationComboBox.Location = New System.Drawing.Point(101, 239)
        Me.LocationComboBox.Name = "LocationComboBox"
        Me.LocationComboBox.Size = New System.Drawing.Size(121, 24)
        Me.LocationComboBox.TabIndex = 6
        '
        'AssignButton
        '
        Me.AssignButton.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.AssignButton.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AssignButton.Location = New System.Drawing.Point(101, 288)
        Me.AssignButton.Name = "AssignButton"
        Me.AssignButton.Size = New System.Drawing.Size(121, 27)
        Me.AssignButton.TabIndex = 7
        Me.AssignButton.Text = "Assign Location"
        Me.AssignButton.UseVisualStyleBackColor = True
        '
        'PickButton
        '
        Me.PickButton.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PickButton.Enabled = False
        Me.PickButton.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PickButton.Location = New System.Drawing.Point(354, 313)
        Me.PickButton.Name = "PickButton"
        Me.PickButton.Size = New System.Drawing.Size(121, 27)
        Me.PickButton.TabIndex = 15
        Me.PickButton.Text = "Pick Delivery"
        Me.PickButton.UseVisualStyleBackColor = True
        '
        'FindPickDeliveryTextBox
        '
        Me.FindPickDeliveryTextBox.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.FindPickDeliveryTextBox.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FindPickDeliveryTextBox.Location = New System.Drawing.Point(354, 165)
        Me.FindPickDeliveryTextBox.MaxLength = 16
        Me.FindPickDeliveryTextBox.Name = "FindPickDeliveryTextBox"
        Me.FindPickDeliveryTextBox.Size = New System.Drawing.Size(121, 23)
        Me.FindPickDeliveryTextBox.TabIndex = 12
        '
        'PickDateLabel
        '
        Me.PickDateLabel.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PickDateLabel.AutoSize = True
        Me.PickDateLabel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PickDateLabel.Location = New System.Drawing.Point(481, 206)
        Me.PickDateLabel.Name = "PickDateLabel"
        Me.PickDateLabel.Size = New System.Drawing.Size(0, 16)
        Me.PickDateLabel.TabIndex = 11
        Me.PickDateLabel.Visible = False
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(293, 278)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 16)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Location"
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(312, 242)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(36, 16)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Plant"
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(295, 168)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 16)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "Delivery"
        '
        'FindPickButton
        '
        Me.FindPickButton.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.FindPickButton.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FindPickButton.Location = New System.Drawing.Point(484, 163)
        Me.FindPickButton.Name = "FindPickButton"
        Me.FindPickButton.Size = New System.Drawing.Size(83, 27)
        Me.FindPickButton.TabIndex = 16
        Me.FindPickButton.Text = "Find"
        Me.FindPickButton.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(57, 107)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(159, 25)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "Store Delivery"
        '
        'Label9
        '
        Me.Label9.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(349, 107)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(147, 25)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "Pick Delivery"
        '
        'TextBox2
        '
        Me.TextBox2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox2.BackColor = System.Drawing.Color.Black
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(265, 96)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(5, 261)
        Me.TextBox2.TabIndex = 19
        '
        'TextBox3
        '
        Me.TextBox3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox3.BackColor = System.Drawing.Color.Black
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(7, 356)
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(1273, 5)
        Me.TextBox3.TabIndex = 20
        '
        'TextBox4
        '
        Me.TextBox4.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox4.BackColor = System.Drawing.Color.Black
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(940, 92)
        Me.TextBox4.Multiline = True
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(5, 269)
        Me.TextBox4.TabIndex = 21
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PictureBox2.Image = Global.PKXDRacks.My.Resources.Resources._1024px_Telnezo_Logo
        Me.PictureBox2.Location = New System.Drawing.Point(1147, 12)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(134, 40)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 24
        Me.PictureBox2.TabStop = False
        '
        'TextBox5
        '
        Me.TextBox5.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox5.BackColor = System.Drawing.Color.Black
        Me.TextBox5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox5.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox5.Location = New System.Drawing.Point(7, 91)
        Me.TextBox5.Multiline = True
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(1270, 5)
        Me.TextBox5.TabIndex = 25
        '
        'TextBox6
        '
        Me.TextBox6.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox6.BackColor = System.Drawing.Color.Black
        Me.TextBox6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox6.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox6.Location = New System.Drawing.Point(7, 96)
        Me.TextBox6.Multiline = True
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(5, 262)
        Me.TextBox6.TabIndex = 26
        Me.TextBox6.Text = "l"
        '
        'ExitButton
        '
        Me.ExitButton.BackColor = System.Drawing.Color.Firebrick
        Me.ExitButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ExitButton.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitButton.ForeColor = System.Drawing.Color.Yellow
        Me.ExitButton.Location = New System.Drawing.Point(3, 12)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(82, 31)
        Me.ExitButton.TabIndex = 43
        Me.ExitButton.Text = "Exit"
        Me.ExitButton.UseVisualStyleBackColor = False
        Me.ExitButton.Visible = False
        '
        'ExportButton
        '
        Me.ExportButton.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ExportButton.BackColor = System.Drawing.Color.DarkGreen
        Me.ExportButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ExportButton.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExportButton.ForeColor = System.Drawing.Color.White
        Me.ExportButton.Location = New System.Drawing.Point(249, 601)
        Me.ExportButton.Name = "ExportButton"
        Me.ExportButton.Size = New System.Drawing.Size(107, 27)
        Me.ExportButton.TabIndex = 44
        Me.ExportButton.Text = "Export Data"
        Me.ExportButton.UseVisualStyleBackColor = False
        '
        'TextBox7
        '
        Me.TextBox7.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox7.BackColor = System.Drawing.Color.Black
        Me.TextBox7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox7.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox7.Location = New System.Drawing.Point(599, 96)
        Me.TextBox7.Multiline = True
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(5, 261)
        Me.TextBox7.TabIndex = 45
        '
        'Label11
        '
        Me.Label11.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(637, 107)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(276, 25)
        Me.Label11.TabIndex = 46
        Me.Label11.Text = "Reprint Delivery Location"
        '
        'ReprintFindDeliveryButton
        '
        Me.ReprintFindDeliveryButton.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.ReprintFindDeliveryButton.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReprintFindDeliveryButton.Location = New System.Drawing.Point(830, 163)
        Me.ReprintFindDeliveryButton.Name = "ReprintFindDeliveryButton"
        Me.ReprintFindDeliveryButton.Size = New System.Drawing.Size(83, 27)
        Me.ReprintFindDeliveryButton.TabIndex = 55
        Me.ReprintFindDeliveryButton.Text = "Find"
        Me.ReprintFindDeliveryButton.UseVisualStyleBackColor = True
        '
        'ReprintButton
        '
        Me.ReprintButton.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.ReprintButton.Enabled = False
        Me.ReprintButton.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReprintButton.Location = New System.Drawing.Point(698, 313)
        Me.ReprintButton.Name = "ReprintButton"
        Me.ReprintButton.Size = New System.Drawing.Size(121, 27)
        Me.ReprintButton.TabIndex = 54
        Me.ReprintButton.Text = "Print"
        Me.ReprintButton.UseVisualStyleBackColor = True
        '
        'ReprintFindDeliveryTextBox
        '
        Me.ReprintFindDeliveryTextBox.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.ReprintFindDeliveryTextBox.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReprintFindDeliveryTextBox.Location = New System.Drawing.Point(698, 165)
        Me.ReprintFindDeliveryTextBox.MaxLength = 16
        Me.ReprintFindDeliveryTextBox.Name = "ReprintFindDeliveryTextBox"
        Me.ReprintFindDeliveryTextBox.Size = New System.Drawing.Size(121, 23)
        Me.ReprintFindDeliveryTextBox.TabIndex = 51
        '
        'Label13
        '
        Me.Label13.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(637, 278)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(55, 16)
        Me.Label13.TabIndex = 49
        Me.Label13.Text = "Location"
        '
        'Label14
        '
        Me.Label14.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(656, 242)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(36, 16)
        Me.Label14.TabIndex = 48
        Me.Label14.Text = "Plant"
        '
        'Label15
        '
        Me.Label15.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(639, 168)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(53, 16)
        Me.Label15.TabIndex = 47
        Me.Label15.Text = "Delivery"
        '
        'ReprintPlantTextBox
        '
        Me.ReprintPlantTextBox.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.ReprintPlantTextBox.BackColor = System.Drawing.Color.Ivory
        Me.ReprintPlantTextBox.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReprintPlantTextBox.Location = New System.Drawing.Point(698, 239)
        Me.ReprintPlantTextBox.MaxLength = 8
        Me.ReprintPlantTextBox.Name = "ReprintPlantTextBox"
        Me.ReprintPlantTextBox.ReadOnly = True
        Me.ReprintPlantTextBox.Size = New System.Drawing.Size(121, 23)
        Me.ReprintPlantTextBox.TabIndex = 56
        '
        'ReprintLocationTextBox
        '
        Me.ReprintLocationTextBox.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.ReprintLocationTextBox.BackColor = System.Drawing.Color.Ivory
        Me.ReprintLocationTextBox.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReprintLocationTextBox.Location = New System.Drawing.Point(698, 275)
        Me.ReprintLocationTextBox.Name = "ReprintLocationTextBox"
        Me.ReprintLocationTextBox.ReadOnly = True
        Me.ReprintLocationTextBox.Size = New System.Drawing.Size(121, 23)
        Me.ReprintLocationTextBox.TabIndex = 57
        '
        'PickLocationTextBox
        '
        Me.PickLocationTextBox.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PickLocationTextBox.BackColor = System.Drawing.Color.Ivory
        Me.PickLocationTextBox.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PickLocationTextBox.Location = New System.Drawing.Point(354, 275)
        Me.PickLocationTextBox.Name = "PickLocationTextBox"
        Me.PickLocationTextBox.ReadOnly = True
        Me.PickLocationTextBox.Size = New System.Drawing.Size(121, 23)
        Me.PickLocationTextBox.TabIndex = 59
        '
        'PickPlantTextBox
        '
        Me.PickPlantTextBox.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PickPlantTextBox.BackColor = System.Drawing.Color.Ivory
        Me.PickPlantTextBox.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PickPlantTextBox.Location = New System.Drawing.Point(354, 239)
        Me.PickPlantTextBox.MaxLength = 8
        Me.PickPlantTextBox.Name = "PickPlantTextBox"
        Me.PickPlantTextBox.ReadOnly = True
        Me.PickPlantTextBox.Size = New System.Drawing.Size(121, 23)
        Me.PickPlantTextBox.TabIndex = 58
        '
        'Label12
        '
        Me.Label12.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(293, 206)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(53, 16)
        Me.Label12.TabIndex = 60
        Me.Label12.Text = "Delivery"
        '
        'PickDeliveryTextBox
        '
        Me.PickDeliveryTextBox.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PickDeliveryTextBox.BackColor = System.Drawing.Color.Ivory
        Me.PickDeliveryTextBox.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PickDeliveryTextBox.Location = New System.Drawing.Point(354, 203)
        Me.PickDeliveryTextBox.MaxLength = 16
        Me.PickDeliveryTextBox.Name = "PickDeliveryTextBox"
        Me.PickDeliveryTextBox.ReadOnly = True
        Me.PickDeliveryTextBox.Size = New System.Drawing.Size(121, 23)
        Me.PickDeliveryTextBox.TabIndex = 61
        '
        'PrintDocument1
        '
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Document = Me.PrintDocument1
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'PreviewButton
        '
        Me.PreviewButton.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PreviewButton.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PreviewButton.Location = New System.Drawing.Point(101, 322)
        Me.PreviewButton.Name = "PreviewButton"
        Me.PreviewButton.Size = New System.Drawing.Size(83, 27)
        Me.PreviewButton.TabIndex = 62
        Me.PreviewButton.Text = "Preview"
        Me.PreviewButton.UseVisualStyleBackColor = True
        Me.PreviewButton.Visible = False
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        Me.DataGridView1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridView1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridView1.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridView1.GridColor = System.Drawing.Color.DeepSkyBlue
        Me.DataGridView1.Location = New System.Drawing.Point(7, 450)
        Me.DataGridView1.Name = "DataGridView1"
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Courier New", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.RowHeadersDefaultCellStyle = DataGridViewCellStyle20
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        Me.DataGridView1.RowsDefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridView1.Size = New System.Drawing.Size(349, 134)
        Me.DataGridView1.TabIndex = 41
        '
        'Label10
        '
        Me.Label10.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(21, 413)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(215, 25)
        Me.Label10.TabIndex = 42
        Me.Label10.Text = "Deliveries on Racks"
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(418, 413)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(221, 25)
        Me.Label4.TabIndex = 64
        Me.Label4.Text = "Deliveries Picked up"
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        Me.DataGridView2.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridView2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.DataGridView2.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridView2.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DataGridView2.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle24.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle24.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView2.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridView2.GridColor = System.Drawing.Color.DeepSkyBlue
        Me.DataGridView2.Location = New System.Drawing.Point(379, 450)
        Me.DataGridView2.Name = "DataGridView2"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Courier New", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView2.RowHeadersDefaultCellStyle = DataGridViewCellStyle1
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        Me.DataGridView2.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView2.Size = New System.Drawing.Size(414, 134)
        Me.DataGridView2.TabIndex = 63
        '
        'ExportPickedButton
        '
        Me.ExportPickedButton.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ExportPickedButton.BackColor = System.Drawing.Color.DarkGreen
        Me.ExportPickedButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ExportPickedButton.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExportPickedButton.ForeColor = System.Drawing.Color.White
        Me.ExportPickedButton.Location = New System.Drawing.Point(686, 601)
        Me.ExportPickedButton.Name = "ExportPickedButton"
        Me.ExportPickedButton.Size = New System.Drawing.Size(107, 27)
        Me.ExportPickedButton.TabIndex = 65
        Me.ExportPickedButton.Text = "Export Data"
        Me.ExportPickedButton.UseVisualStyleBackColor = False
        '
        'Label16
        '
        Me.Label16.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(858, 413)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(146, 25)
        Me.Label16.TabIndex = 67
        Me.Label16.Text = "All Deliveries"
        '
        'DataGridView3
        '
        Me.DataGridView3.AllowUserToAddRows = False
        Me.DataGridView3.AllowUserToDeleteRows = False
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        Me.DataGridView3.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.DataGridView3.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridView3.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DataGridView3.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView3.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView3.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridView3.GridColor = System.Drawing.Color.DeepSkyBlue
        Me.DataGridView3.Location = New System.Drawing.Point(820, 450)
        Me.DataGridView3.Name = "DataGridView3"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Courier New", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView3.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        Me.DataGridView3.RowsDefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridView3.Size = New System.Drawing.Size(461, 134)
        Me.DataGridView3.TabIndex = 66
        '
        'ExportAllButton
        '
        Me.ExportAllButton.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ExportAllButton.BackColor = System.Drawing.Color.DarkGreen
        Me.ExportAllButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ExportAllButton.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExportAllButton.ForeColor = System.Drawing.Color.White
        Me.ExportAllButton.Location = New System.Drawing.Point(1174, 601)
        Me.ExportAllButton.Name = "ExportAllButton"
        Me.ExportAllButton.Size = New System.Drawing.Size(107, 27)
        Me.ExportAllButton.TabIndex = 68
        Me.ExportAllButton.Text = "Export Data"
        Me.ExportAllButton.UseVisualStyleBackColor = False
        '
        'Label17
        '
        Me.Label17.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(1010, 397)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(43, 16)
        Me.Label17.TabIndex = 69
        Me.Label17.Text = "From:"
        Me.Label17.Visible = False
        '
        'Label18
        '
        Me.Label18.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(1025, 426)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(28, 16)
        Me.Label18.TabIndex = 70
        Me.Label18.Text = "To:"
        Me.Label18.Visible = False
        '
        'FromDateTimePicker
        '
        Me.FromDateTimePicker.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.FromDateTimePicker.CustomFormat = "MM/dd/yyyy"
        Me.FromDateTimePicker.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FromDateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.FromDateTimePicker.Location = New System.Drawing.Point(1059, 392)
        Me.FromDateTimePicker.Name = "FromDateTimePicker"
        Me.FromDateTimePicker.Size = New System.Drawing.Size(117, 23)
        Me.FromDateTimePicker.TabIndex = 71
        Me.FromDateTimePicker.Visible = False
        '
        'ToDateTimePicker
        '
        Me.ToDateTimePicker.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.ToDateTimePicker.CustomFormat = "MM/dd/yyyy"
        Me.ToDateTimePicker.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToDateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.ToDateTimePicker.Location = New System.Drawing.Point(1059, 421)
        Me.ToDateTimePicker.Name = "ToDateTimePicker"
        Me.ToDateTimePicker.Size = New System.Drawing.Size(117, 23)
        Me.ToDateTimePicker.TabIndex = 72
        Me.ToDateTimePicker.Visible = False
        '
        'UpdateDeliveriesRackButton
        '
        Me.UpdateDeliveriesRackButton.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.UpdateDeliveriesRackButton.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UpdateDeliveriesRackButton.Location = New System.Drawing.Point(235, 413)
        Me.UpdateDeliveriesRackButton.Name = "UpdateDeliveriesRackButton"
        Me.UpdateDeliveriesRackButton.Size = New System.Drawing.Size(121, 27)
        Me.UpdateDeliveriesRackButton.TabIndex = 73
        Me.UpdateDeliveriesRackButton.Text = "Update List"
        Me.UpdateDeliveriesRackButton.UseVisualStyleBackColor = True
        '
        'UpdateDeliveriesPickedButton
        '
        Me.UpdateDeliveriesPickedButton.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.UpdateDeliveriesPickedButton.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UpdateDeliveriesPickedButton.Location = New System.Drawing.Point(645, 413)
        Me.UpdateDeliveriesPickedButton.Name = "UpdateDeliveriesPickedButton"
        Me.UpdateDeliveriesPickedButton.Size = New System.Drawing.Size(121, 27)
        Me.UpdateDeliveriesPickedButton.TabIndex = 74
        Me.UpdateDeliveriesPickedButton.Text = "Update List"
        Me.UpdateDeliveriesPickedButton.UseVisualStyleBackColor = True
        '
        'DisplayAllButton
        '
        Me.DisplayAllButton.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.DisplayAllButton.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DisplayAllButton.Location = New System.Drawing.Point(1020, 413)
        Me.DisplayAllButton.Name = "DisplayAllButton"
        Me.DisplayAllButton.Size = New System.Drawing.Size(121, 27)
        Me.DisplayAllButton.TabIndex = 75
        Me.DisplayAllButton.Text = "Update List"
        Me.DisplayAllButton.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button9.Enabled = False
        Me.Button9.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.Location = New System.Drawing.Point(1191, 404)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(90, 27)
        Me.Button9.TabIndex = 76
        Me.Button9.Text = "Filter"
        Me.Button9.UseVisualStyleBackColor = True
        Me.Button9.Visible = False
        '
        'ReprintDeliveryTextBox
        '
        Me.ReprintDeliveryTextBox.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.ReprintDeliveryTextBox.BackColor = System.Drawing.Color.Ivory
        Me.ReprintDeliveryTextBox.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReprintDeliveryTextBox.Location = New System.Drawing.Point(698, 203)
        Me.ReprintDeliveryTextBox.MaxLength = 16
        Me.ReprintDeliveryTextBox.Name = "ReprintDeliveryTextBox"
        Me.ReprintDeliveryTextBox.ReadOnly = True
        Me.ReprintDeliveryTextBox.Size = New System.Drawing.Size(121, 23)
        Me.ReprintDeliveryTextBox.TabIndex = 79
        '
        'Label19
        '
        Me.Label19.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(637, 206)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(53, 16)
        Me.Label19.TabIndex = 78
        Me.Label19.Text = "Delivery"
        '
        'Label20
        '
        Me.Label20.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(825, 206)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(0, 16)
        Me.Label20.TabIndex = 77
        '
        'PrintDocument2
        '
        '
        'Label21
        '
        Me.Label21.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(1015, 107)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(184, 25)
        Me.Label21.TabIndex = 88
        Me.Label21.Text = "Update Location"
        '
        'TextBox8
        '
        Me.TextBox8.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox8.BackColor = System.Drawing.Color.Black
        Me.TextBox8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox8.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox8.Location = New System.Drawing.Point(1276, 91)
        Me.TextBox8.Multiline = True
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(5, 269)
        Me.TextBox8.TabIndex = 89
        '
        'UpdateDeliveryTextBox
        '
        Me.UpdateDeliveryTextBox.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.UpdateDeliveryTextBox.BackColor = System.Drawing.Color.Ivory
        Me.UpdateDeliveryTextBox.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UpdateDeliveryTextBox.Location = New System.Drawing.Point(1046, 203)
        Me.UpdateDeliveryTextBox.MaxLength = 16
        Me.UpdateDeliveryTextBox.Name = "UpdateDeliveryTextBox"
        Me.UpdateDeliveryTextBox.ReadOnly = True
        Me.UpdateDeliveryTextBox.Size = New System.Drawing.Size(121, 23)
        Me.UpdateDeliveryTextBox.TabIndex = 100
        '
        'Label22
        '
        Me.Label22.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(985, 206)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(53, 16)
        Me.Label22.TabIndex = 99
        Me.Label22.Text = "Delivery"
        '
        'UpdateLocationTextBox
        '
        Me.UpdateLocationTextBox.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.UpdateLocationTextBox.BackColor = System.Drawing.Color.Ivory
        Me.UpdateLocationTextBox.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UpdateLocationTextBox.Location = New System.Drawing.Point(1046, 275)
        Me.UpdateLocationTextBox.Name = "UpdateLocationTextBox"
        Me.UpdateLocationTextBox.ReadOnly = True
        Me.UpdateLocationTextBox.Size = New System.Drawing.Size(121, 23)
        Me.UpdateLocationTextBox.TabIndex = 98
        '
        'UpdatePlantTextBox
        '
        Me.UpdatePlantTextBox.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.UpdatePlantTextBox.BackColor = System.Drawing.Color.Ivory
        Me.UpdatePlantTextBox.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UpdatePlantTextBox.Location = New System.Drawing.Point(1046, 239)
        Me.UpdatePlantTextBox.MaxLength = 8
        Me.UpdatePlantTextBox.Name = "UpdatePlantTextBox"
        Me.UpdatePlantTextBox.ReadOnly = True
        Me.UpdatePlantTextBox.Size = New System.Drawing.Size(121, 23)
        Me.UpdatePlantTextBox.TabIndex = 97
        '
        'UpdateFindDeliveryButton
        '
        Me.UpdateFindDeliveryButton.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.UpdateFindDeliveryButton.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UpdateFindDeliveryButton.Location = New System.Drawing.Point(1176, 163)
        Me.UpdateFindDeliveryButton.Name = "UpdateFindDeliveryButton"
        Me.UpdateFindDeliveryButton.Size = New System.Drawing.Size(83, 27)
        Me.UpdateFindDeliveryButton.TabIndex = 96
        Me.UpdateFindDeliveryButton.Text = "Find"
        Me.UpdateFindDeliveryButton.UseVisualStyleBackColor = True
        '
        'UpdateButton
        '
        Me.UpdateButton.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.UpdateButton.Enabled = False
        Me.UpdateButton.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UpdateButton.Location = New System.Drawing.Point(1176, 313)
        Me.UpdateButton.Name = "UpdateButton"
        Me.UpdateButton.Size = New System.Drawing.Size(81, 27)
        Me.UpdateButton.TabIndex = 95
        Me.UpdateButton.Text = "Update"
        Me.UpdateButton.UseVisualStyleBackColor = True
        '
        'UpdateFindDeliveryTextBox
        '
        Me.UpdateFindDeliveryTextBox.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.UpdateFindDeliveryTextBox.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UpdateFindDeliveryTextBox.Location = New System.Drawing.Point(1046, 165)
        Me.UpdateFindDeliveryTextBox.MaxLength = 16
        Me.UpdateFindDeliveryTextBox.Name = "UpdateFindDeliveryTextBox"
        Me.UpdateFindDeliveryTextBox.Size = New System.Drawing.Size(121, 23)
        Me.UpdateFindDeliveryTextBox.TabIndex = 94
        '
        'Label23
        '
        Me.Label23.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(1173, 206)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(0, 16)
        Me.Label23.TabIndex = 93
        '
        'Label24
        '
        Me.Label24.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(985, 278)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(55, 16)
        Me.Label24.TabIndex = 92
        Me.Label24.Text = "Location"
        '
        'Label25
        '
        Me.Label25.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(1004, 242)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(36, 16)
        Me.Label25.TabIndex = 91
        Me.Label25.Text = "Plant"
        '
        'Label26
        '
        Me.Label26.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(987, 168)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(53, 16)
        Me.Label26.TabIndex = 90
        Me.Label26.Text = "Delivery"
        '
        'UpdateNewLocationComboBox
        '
        Me.UpdateNewLocationComboBox.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.UpdateNewLocationComboBox.BackColor = System.Drawing.Color.White
        Me.UpdateNewLocationComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.UpdateNewLocationComboBox.Enabled = False
        Me.UpdateNewLocationComboBox.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UpdateNewLocationComboBox.FormattingEnabled = True
        Me.UpdateNewLocationComboBox.Location = New System.Drawing.Point(1046, 313)
        Me.UpdateNewLocationComboBox.Name = "UpdateNewLocationComboBox"
        Me.UpdateNewLocationComboBox.Size = New System.Drawing.Size(121, 24)
        Me.UpdateNewLocationComboBox.TabIndex = 102
        '
        'Label27
        '
        Me.Label27.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(956, 316)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(84, 16)
        Me.Label27.TabIndex = 101
        Me.Label27.Text = "New Location"
        '
        'UpdatePickDateTextBox
        '
        Me.UpdatePickDateTextBox.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.UpdatePickDateTextBox.BackColor = System.Drawing.Color.Ivory
        Me.UpdatePickDateTextBox.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UpdatePickDateTextBox.Location = New System.Drawing.Point(1174, 275)
        Me.UpdatePickDateTextBox.Name = "UpdatePickDateTextBox"
        Me.UpdatePickDateTextBox.ReadOnly = True
        Me.UpdatePickDateTextBox.Size = New System.Drawing.Size(83, 23)
        Me.UpdatePickDateTextBox.TabIndex = 103
        Me.UpdatePickDateTextBox.Visible = False
        '
        'CancelButton
        '
        Me.CancelButton.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.CancelButton.BackColor = System.Drawing.Color.Firebrick
        Me.CancelButton.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CancelButton.ForeColor = System.Drawing.Color.Yellow
        Me.CancelButton.Location = New System.Drawing.Point(484, 313)
        Me.CancelButton.Name = "CancelButton"
        Me.CancelButton.Size = New System.Drawing.Size(83, 27)
        Me.CancelButton.TabIndex = 104
        Me.CancelButton.Text = "Cancel"
        Me.CancelButton.UseVisualStyleBackColor = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.AutoScrollMinSize = New System.Drawing.Size(1320, 700)
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1312, 711)
        Me.Controls.Add(Me.CancelButton)
        Me.Controls.Add(Me.UpdatePickDateTextBox)
        Me.Controls.Add(Me.UpdateNewLocationComboBox)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.UpdateDeliveryTextBox)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.UpdateLocationTextBox)
        Me.Controls.Add(Me.UpdatePlantTextBox)
        Me.Controls.Add(Me.UpdateFindDeliveryButton)
        Me.Controls.Add(Me.UpdateButton)
        Me.Controls.Add(Me.UpdateFindDeliveryTextBox)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.TextBox8)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.ReprintDeliveryTextBox)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.DisplayAllButton)
        Me.Controls.Add(Me.UpdateDeliveriesPickedButton)
        Me.Controls.Add(Me.UpdateDeliveriesRackButton)
        Me.Controls.Add(Me.ToDateTimePicker)
        Me.Controls.Add(Me.FromDateTimePicker)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.ExportAllButton)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.DataGridView3)
        Me.Controls.Add(Me.ExportPickedButton)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.DataGridView2)
        Me.Controls.Add(Me.PreviewButton)
        Me.Controls.Add(Me.PickDeliveryTextBox)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.PickLocationTextBox)
        Me.Controls.Add(Me.PickPlantTextBox)
        Me.Controls.Add(Me.ReprintLocationTextBox)
        Me.Controls.Add(Me.ReprintPlantTextBox)
        Me.Controls.Add(Me.ReprintFindDeliveryButton)
        Me.Controls.Add(Me.ReprintButton)
        Me.Controls.Add(Me.ReprintFindDeliveryTextBox)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.TextBox7)
        Me.Controls.Add(Me.ExportButton)
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.TextBox6)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.FindPickButton)
        Me.Controls.Add(Me.PickButton)
        Me.Controls.Add(Me.FindPickDeliveryTextBox)
        Me.Controls.Add(Me.PickDateLabel)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.AssignButton)
        Me.Controls.Add(Me.LocationComboBox)
        Me.Controls.Add(Me.PlantComboBox)
        Me.Controls.Add(Me.DeliveryTextBox)
        Me.Controls.Add(Me.DateLabel)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " PKXD Material"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DateLabel As System.Windows.Forms.Label
    Friend WithEvents DeliveryTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PlantComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents LocationComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents AssignButton As System.Windows.Forms.Button
    Friend WithEvents PickButton As System.Windows.Forms.Button
    Friend WithEvents FindPickDeliveryTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PickDateLabel As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents FindPickButton As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents ExportButton As System.Windows.Forms.Button
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ReprintFindDeliveryButton As System.Windows.Forms.Button
    Friend WithEvents ReprintButton As System.Windows.Forms.Button
    Friend WithEvents ReprintFindDeliveryTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ReprintPlantTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ReprintLocationTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PickLocationTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PickPlantTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents PickDeliveryTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PreviewButton As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents ExportPickedButton As System.Windows.Forms.Button
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents DataGridView3 As System.Windows.Forms.DataGridView
    Friend WithEvents ExportAllButton As System.Windows.Forms.Button
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents FromDateTimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents ToDateTimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents UpdateDeliveriesRackButton As System.Windows.Forms.Button
    Friend WithEvents UpdateDeliveriesPickedButton As System.Windows.Forms.Button
    Friend WithEvents DisplayAllButton As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents ReprintDeliveryTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents PrintDocument2 As System.Drawing.Printing.PrintDocument
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents UpdateDeliveryTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents UpdateLocationTextBox As System.Windows.Forms.TextBox
    Friend WithEvents UpdatePlantTextBox As System.Windows.Forms.TextBox
    Friend WithEvents UpdateFindDeliveryButton As System.Windows.Forms.Button
    Friend WithEvents UpdateButton As System.Windows.Forms.Button
    Friend WithEvents UpdateFindDeliveryTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents UpdateNewLocationComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents UpdatePickDateTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CancelButton As System.Windows.Forms.Button

End Class
