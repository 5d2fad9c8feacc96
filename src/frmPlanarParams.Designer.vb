Option Strict On
Option Explicit On

Partial Class frmPlanarParams
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents numStdP1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numStdP2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numLongCenMerid As System.Windows.Forms.NumericUpDown
    Friend WithEvents numLatProjOrig As System.Windows.Forms.NumericUpDown
    Friend WithEvents numEasting As System.Windows.Forms.NumericUpDown
    Friend WithEvents numNorthing As System.Windows.Forms.NumericUpDown
    Friend WithEvents numEquator As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents numPerspective As System.Windows.Forms.NumericUpDown
    Friend WithEvents numLongPCen As System.Windows.Forms.NumericUpDown
    Friend WithEvents numLatPCen As System.Windows.Forms.NumericUpDown
    Friend WithEvents numCenLine As System.Windows.Forms.NumericUpDown
    Friend WithEvents numAzAngle As System.Windows.Forms.NumericUpDown
    Friend WithEvents numAzLong As System.Windows.Forms.NumericUpDown
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents numObLiLat1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numObLiLong1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numObLiLat2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numObLiLong2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numVertLong As System.Windows.Forms.NumericUpDown
    Friend WithEvents numProjOrig As System.Windows.Forms.NumericUpDown
    Friend WithEvents numLandsat As System.Windows.Forms.NumericUpDown
    Friend WithEvents numPath As System.Windows.Forms.NumericUpDown
    Friend WithEvents numCentMerid As System.Windows.Forms.NumericUpDown
    Friend WithEvents numUTM As System.Windows.Forms.NumericUpDown
    Friend WithEvents numARC As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtOther As System.Windows.Forms.TextBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents pnlOblique As System.Windows.Forms.Panel
    Friend WithEvents rdoAzimuth As System.Windows.Forms.RadioButton
    Friend WithEvents rdoPoint As System.Windows.Forms.RadioButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnParams As System.Windows.Forms.Button
    Friend WithEvents chkAzLong As System.Windows.Forms.CheckBox
    Friend WithEvents chkAzAngle As System.Windows.Forms.CheckBox
    Friend WithEvents chkCenLine As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chkLatPCen As System.Windows.Forms.CheckBox
    Friend WithEvents chkLProjCen As System.Windows.Forms.CheckBox
    Friend WithEvents chkPerspective As System.Windows.Forms.CheckBox
    Friend WithEvents chkEquator As System.Windows.Forms.CheckBox
    Friend WithEvents chkNorthing As System.Windows.Forms.CheckBox
    Friend WithEvents chkEasting As System.Windows.Forms.CheckBox
    Friend WithEvents chkLatProjOrig As System.Windows.Forms.CheckBox
    Friend WithEvents chkLongCenMer As System.Windows.Forms.CheckBox
    Friend WithEvents chkStd2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkStd1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkCentMerid As System.Windows.Forms.CheckBox
    Friend WithEvents chkObLiLong2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkObLiLat2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkObLiLong1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkObLiLat1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents chkUPS As System.Windows.Forms.CheckBox
    Friend WithEvents chkUTM As System.Windows.Forms.CheckBox
    Friend WithEvents chkPath As System.Windows.Forms.CheckBox
    Friend WithEvents chkLandsat As System.Windows.Forms.CheckBox
    Friend WithEvents chkProjOrig As System.Windows.Forms.CheckBox
    Friend WithEvents chkVertLong As System.Windows.Forms.CheckBox
    Friend WithEvents chkOther As System.Windows.Forms.CheckBox
    Friend WithEvents chkARC As System.Windows.Forms.CheckBox
    Friend WithEvents cboxUPS As System.Windows.Forms.ComboBox
    Friend WithEvents numSPCS As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkSPCS As System.Windows.Forms.CheckBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPlanarParams))
        Me.numStdP1 = New System.Windows.Forms.NumericUpDown
        Me.numStdP2 = New System.Windows.Forms.NumericUpDown
        Me.numLongCenMerid = New System.Windows.Forms.NumericUpDown
        Me.numLatProjOrig = New System.Windows.Forms.NumericUpDown
        Me.numEasting = New System.Windows.Forms.NumericUpDown
        Me.numNorthing = New System.Windows.Forms.NumericUpDown
        Me.numEquator = New System.Windows.Forms.NumericUpDown
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.numPerspective = New System.Windows.Forms.NumericUpDown
        Me.numLongPCen = New System.Windows.Forms.NumericUpDown
        Me.numLatPCen = New System.Windows.Forms.NumericUpDown
        Me.numCenLine = New System.Windows.Forms.NumericUpDown
        Me.numAzAngle = New System.Windows.Forms.NumericUpDown
        Me.numAzLong = New System.Windows.Forms.NumericUpDown
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.numObLiLat1 = New System.Windows.Forms.NumericUpDown
        Me.numObLiLong1 = New System.Windows.Forms.NumericUpDown
        Me.numObLiLat2 = New System.Windows.Forms.NumericUpDown
        Me.numObLiLong2 = New System.Windows.Forms.NumericUpDown
        Me.numVertLong = New System.Windows.Forms.NumericUpDown
        Me.numProjOrig = New System.Windows.Forms.NumericUpDown
        Me.numLandsat = New System.Windows.Forms.NumericUpDown
        Me.numPath = New System.Windows.Forms.NumericUpDown
        Me.numCentMerid = New System.Windows.Forms.NumericUpDown
        Me.numUTM = New System.Windows.Forms.NumericUpDown
        Me.numSPCS = New System.Windows.Forms.NumericUpDown
        Me.numARC = New System.Windows.Forms.NumericUpDown
        Me.txtOther = New System.Windows.Forms.TextBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.pnlOblique = New System.Windows.Forms.Panel
        Me.rdoPoint = New System.Windows.Forms.RadioButton
        Me.rdoAzimuth = New System.Windows.Forms.RadioButton
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnParams = New System.Windows.Forms.Button
        Me.chkAzLong = New System.Windows.Forms.CheckBox
        Me.chkAzAngle = New System.Windows.Forms.CheckBox
        Me.chkCenLine = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.chkLatPCen = New System.Windows.Forms.CheckBox
        Me.chkLProjCen = New System.Windows.Forms.CheckBox
        Me.chkPerspective = New System.Windows.Forms.CheckBox
        Me.chkEquator = New System.Windows.Forms.CheckBox
        Me.chkNorthing = New System.Windows.Forms.CheckBox
        Me.chkEasting = New System.Windows.Forms.CheckBox
        Me.chkLatProjOrig = New System.Windows.Forms.CheckBox
        Me.chkLongCenMer = New System.Windows.Forms.CheckBox
        Me.chkStd2 = New System.Windows.Forms.CheckBox
        Me.chkStd1 = New System.Windows.Forms.CheckBox
        Me.chkCentMerid = New System.Windows.Forms.CheckBox
        Me.chkObLiLong2 = New System.Windows.Forms.CheckBox
        Me.chkObLiLat2 = New System.Windows.Forms.CheckBox
        Me.chkObLiLong1 = New System.Windows.Forms.CheckBox
        Me.chkObLiLat1 = New System.Windows.Forms.CheckBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.chkSPCS = New System.Windows.Forms.CheckBox
        Me.chkUPS = New System.Windows.Forms.CheckBox
        Me.chkUTM = New System.Windows.Forms.CheckBox
        Me.chkPath = New System.Windows.Forms.CheckBox
        Me.chkLandsat = New System.Windows.Forms.CheckBox
        Me.chkProjOrig = New System.Windows.Forms.CheckBox
        Me.chkVertLong = New System.Windows.Forms.CheckBox
        Me.chkOther = New System.Windows.Forms.CheckBox
        Me.chkARC = New System.Windows.Forms.CheckBox
        Me.cboxUPS = New System.Windows.Forms.ComboBox
        CType(Me.numStdP1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numStdP2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numLongCenMerid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numLatProjOrig, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numEasting, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numNorthing, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numEquator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numPerspective, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numLongPCen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numLatPCen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numCenLine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numAzAngle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numAzLong, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numObLiLat1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numObLiLong1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numObLiLat2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numObLiLong2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numVertLong, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numProjOrig, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numLandsat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numPath, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numCentMerid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUTM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSPCS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numARC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlOblique.SuspendLayout()
        Me.SuspendLayout()
        '
        'numStdP1
        '
        Me.numStdP1.DecimalPlaces = 5
        Me.numStdP1.Location = New System.Drawing.Point(128, 34)
        Me.numStdP1.Maximum = New Decimal(New Integer() {900, 0, 0, 65536})
        Me.numStdP1.Minimum = New Decimal(New Integer() {900, 0, 0, -2147418112})
        Me.numStdP1.Name = "numStdP1"
        Me.numStdP1.Size = New System.Drawing.Size(96, 20)
        Me.numStdP1.TabIndex = 1
        Me.numStdP1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'numStdP2
        '
        Me.numStdP2.DecimalPlaces = 5
        Me.numStdP2.Location = New System.Drawing.Point(128, 58)
        Me.numStdP2.Maximum = New Decimal(New Integer() {900, 0, 0, 65536})
        Me.numStdP2.Minimum = New Decimal(New Integer() {900, 0, 0, -2147418112})
        Me.numStdP2.Name = "numStdP2"
        Me.numStdP2.Size = New System.Drawing.Size(96, 20)
        Me.numStdP2.TabIndex = 2
        Me.numStdP2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'numLongCenMerid
        '
        Me.numLongCenMerid.DecimalPlaces = 5
        Me.numLongCenMerid.Location = New System.Drawing.Point(128, 82)
        Me.numLongCenMerid.Maximum = New Decimal(New Integer() {17999999, 0, 0, 327680})
        Me.numLongCenMerid.Minimum = New Decimal(New Integer() {1800, 0, 0, -2147418112})
        Me.numLongCenMerid.Name = "numLongCenMerid"
        Me.numLongCenMerid.Size = New System.Drawing.Size(96, 20)
        Me.numLongCenMerid.TabIndex = 3
        Me.numLongCenMerid.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'numLatProjOrig
        '
        Me.numLatProjOrig.DecimalPlaces = 5
        Me.numLatProjOrig.Location = New System.Drawing.Point(128, 114)
        Me.numLatProjOrig.Maximum = New Decimal(New Integer() {900, 0, 0, 65536})
        Me.numLatProjOrig.Minimum = New Decimal(New Integer() {900, 0, 0, -2147418112})
        Me.numLatProjOrig.Name = "numLatProjOrig"
        Me.numLatProjOrig.Size = New System.Drawing.Size(96, 20)
        Me.numLatProjOrig.TabIndex = 4
        Me.numLatProjOrig.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'numEasting
        '
        Me.numEasting.DecimalPlaces = 1
        Me.numEasting.Location = New System.Drawing.Point(128, 146)
        Me.numEasting.Maximum = New Decimal(New Integer() {705032704, 1, 0, 65536})
        Me.numEasting.Minimum = New Decimal(New Integer() {500000000, 0, 0, -2147483648})
        Me.numEasting.Name = "numEasting"
        Me.numEasting.Size = New System.Drawing.Size(96, 20)
        Me.numEasting.TabIndex = 5
        Me.numEasting.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.numEasting.ThousandsSeparator = True
        '
        'numNorthing
        '
        Me.numNorthing.DecimalPlaces = 1
        Me.numNorthing.Location = New System.Drawing.Point(128, 170)
        Me.numNorthing.Maximum = New Decimal(New Integer() {705032704, 1, 0, 65536})
        Me.numNorthing.Minimum = New Decimal(New Integer() {705032704, 1, 0, -2147418112})
        Me.numNorthing.Name = "numNorthing"
        Me.numNorthing.Size = New System.Drawing.Size(96, 20)
        Me.numNorthing.TabIndex = 6
        Me.numNorthing.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.numNorthing.ThousandsSeparator = True
        '
        'numEquator
        '
        Me.numEquator.DecimalPlaces = 4
        Me.numEquator.Location = New System.Drawing.Point(128, 196)
        Me.numEquator.Maximum = New Decimal(New Integer() {5000, 0, 0, 65536})
        Me.numEquator.Name = "numEquator"
        Me.numEquator.Size = New System.Drawing.Size(96, 20)
        Me.numEquator.TabIndex = 7
        Me.numEquator.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(24, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 16)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Parameter Name"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(128, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 16)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Parameter Value"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'numPerspective
        '
        Me.numPerspective.DecimalPlaces = 1
        Me.numPerspective.Location = New System.Drawing.Point(128, 228)
        Me.numPerspective.Maximum = New Decimal(New Integer() {705032704, 1, 0, 65536})
        Me.numPerspective.Name = "numPerspective"
        Me.numPerspective.Size = New System.Drawing.Size(96, 20)
        Me.numPerspective.TabIndex = 10
        Me.numPerspective.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.numPerspective.ThousandsSeparator = True
        '
        'numLongPCen
        '
        Me.numLongPCen.DecimalPlaces = 5
        Me.numLongPCen.Location = New System.Drawing.Point(128, 262)
        Me.numLongPCen.Maximum = New Decimal(New Integer() {17999999, 0, 0, 327680})
        Me.numLongPCen.Minimum = New Decimal(New Integer() {1800, 0, 0, -2147418112})
        Me.numLongPCen.Name = "numLongPCen"
        Me.numLongPCen.Size = New System.Drawing.Size(96, 20)
        Me.numLongPCen.TabIndex = 11
        Me.numLongPCen.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'numLatPCen
        '
        Me.numLatPCen.DecimalPlaces = 5
        Me.numLatPCen.Location = New System.Drawing.Point(128, 292)
        Me.numLatPCen.Maximum = New Decimal(New Integer() {900, 0, 0, 65536})
        Me.numLatPCen.Minimum = New Decimal(New Integer() {900, 0, 0, -2147418112})
        Me.numLatPCen.Name = "numLatPCen"
        Me.numLatPCen.Size = New System.Drawing.Size(96, 20)
        Me.numLatPCen.TabIndex = 12
        Me.numLatPCen.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'numCenLine
        '
        Me.numCenLine.DecimalPlaces = 4
        Me.numCenLine.Location = New System.Drawing.Point(128, 324)
        Me.numCenLine.Maximum = New Decimal(New Integer() {5000, 0, 0, 65536})
        Me.numCenLine.Name = "numCenLine"
        Me.numCenLine.Size = New System.Drawing.Size(96, 20)
        Me.numCenLine.TabIndex = 13
        Me.numCenLine.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'numAzAngle
        '
        Me.numAzAngle.DecimalPlaces = 5
        Me.numAzAngle.Location = New System.Drawing.Point(128, 380)
        Me.numAzAngle.Maximum = New Decimal(New Integer() {35999999, 0, 0, 327680})
        Me.numAzAngle.Name = "numAzAngle"
        Me.numAzAngle.Size = New System.Drawing.Size(96, 20)
        Me.numAzAngle.TabIndex = 14
        Me.numAzAngle.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.numAzAngle.ThousandsSeparator = True
        '
        'numAzLong
        '
        Me.numAzLong.DecimalPlaces = 5
        Me.numAzLong.Location = New System.Drawing.Point(128, 404)
        Me.numAzLong.Maximum = New Decimal(New Integer() {17999999, 0, 0, 327680})
        Me.numAzLong.Minimum = New Decimal(New Integer() {1800, 0, 0, -2147418112})
        Me.numAzLong.Name = "numAzLong"
        Me.numAzLong.Size = New System.Drawing.Size(96, 20)
        Me.numAzLong.TabIndex = 15
        Me.numAzLong.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Location = New System.Drawing.Point(240, 16)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(8, 416)
        Me.Panel2.TabIndex = 16
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(368, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 32)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "Parameter Value"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(256, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 16)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "Parameter Name"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Location = New System.Drawing.Point(472, 16)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(8, 416)
        Me.Panel3.TabIndex = 37
        '
        'numObLiLat1
        '
        Me.numObLiLat1.DecimalPlaces = 5
        Me.numObLiLat1.Location = New System.Drawing.Point(368, 50)
        Me.numObLiLat1.Maximum = New Decimal(New Integer() {900, 0, 0, 65536})
        Me.numObLiLat1.Minimum = New Decimal(New Integer() {900, 0, 0, -2147418112})
        Me.numObLiLat1.Name = "numObLiLat1"
        Me.numObLiLat1.Size = New System.Drawing.Size(88, 20)
        Me.numObLiLat1.TabIndex = 19
        Me.numObLiLat1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'numObLiLong1
        '
        Me.numObLiLong1.DecimalPlaces = 5
        Me.numObLiLong1.Location = New System.Drawing.Point(368, 82)
        Me.numObLiLong1.Maximum = New Decimal(New Integer() {17999999, 0, 0, 327680})
        Me.numObLiLong1.Minimum = New Decimal(New Integer() {1800, 0, 0, -2147418112})
        Me.numObLiLong1.Name = "numObLiLong1"
        Me.numObLiLong1.Size = New System.Drawing.Size(88, 20)
        Me.numObLiLong1.TabIndex = 20
        Me.numObLiLong1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'numObLiLat2
        '
        Me.numObLiLat2.DecimalPlaces = 5
        Me.numObLiLat2.Location = New System.Drawing.Point(368, 114)
        Me.numObLiLat2.Maximum = New Decimal(New Integer() {900, 0, 0, 65536})
        Me.numObLiLat2.Minimum = New Decimal(New Integer() {900, 0, 0, -2147418112})
        Me.numObLiLat2.Name = "numObLiLat2"
        Me.numObLiLat2.Size = New System.Drawing.Size(88, 20)
        Me.numObLiLat2.TabIndex = 21
        Me.numObLiLat2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'numObLiLong2
        '
        Me.numObLiLong2.DecimalPlaces = 5
        Me.numObLiLong2.Location = New System.Drawing.Point(368, 146)
        Me.numObLiLong2.Maximum = New Decimal(New Integer() {17999999, 0, 0, 327680})
        Me.numObLiLong2.Minimum = New Decimal(New Integer() {1800, 0, 0, -2147418112})
        Me.numObLiLong2.Name = "numObLiLong2"
        Me.numObLiLong2.Size = New System.Drawing.Size(88, 20)
        Me.numObLiLong2.TabIndex = 22
        Me.numObLiLong2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'numVertLong
        '
        Me.numVertLong.DecimalPlaces = 5
        Me.numVertLong.Location = New System.Drawing.Point(368, 188)
        Me.numVertLong.Maximum = New Decimal(New Integer() {17999999, 0, 0, 327680})
        Me.numVertLong.Minimum = New Decimal(New Integer() {1800, 0, 0, -2147418112})
        Me.numVertLong.Name = "numVertLong"
        Me.numVertLong.Size = New System.Drawing.Size(88, 20)
        Me.numVertLong.TabIndex = 23
        Me.numVertLong.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'numProjOrig
        '
        Me.numProjOrig.DecimalPlaces = 4
        Me.numProjOrig.Location = New System.Drawing.Point(368, 220)
        Me.numProjOrig.Maximum = New Decimal(New Integer() {5000, 0, 0, 65536})
        Me.numProjOrig.Name = "numProjOrig"
        Me.numProjOrig.Size = New System.Drawing.Size(88, 20)
        Me.numProjOrig.TabIndex = 24
        Me.numProjOrig.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'numLandsat
        '
        Me.numLandsat.Location = New System.Drawing.Point(384, 282)
        Me.numLandsat.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.numLandsat.Name = "numLandsat"
        Me.numLandsat.Size = New System.Drawing.Size(72, 20)
        Me.numLandsat.TabIndex = 26
        Me.numLandsat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'numPath
        '
        Me.numPath.Location = New System.Drawing.Point(384, 308)
        Me.numPath.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.numPath.Name = "numPath"
        Me.numPath.Size = New System.Drawing.Size(72, 20)
        Me.numPath.TabIndex = 27
        Me.numPath.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'numCentMerid
        '
        Me.numCentMerid.DecimalPlaces = 4
        Me.numCentMerid.Location = New System.Drawing.Point(368, 252)
        Me.numCentMerid.Maximum = New Decimal(New Integer() {5000, 0, 0, 65536})
        Me.numCentMerid.Name = "numCentMerid"
        Me.numCentMerid.Size = New System.Drawing.Size(88, 20)
        Me.numCentMerid.TabIndex = 25
        Me.numCentMerid.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.numCentMerid.ThousandsSeparator = True
        '
        'numUTM
        '
        Me.numUTM.Location = New System.Drawing.Point(400, 332)
        Me.numUTM.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.numUTM.Minimum = New Decimal(New Integer() {60, 0, 0, -2147483648})
        Me.numUTM.Name = "numUTM"
        Me.numUTM.Size = New System.Drawing.Size(56, 20)
        Me.numUTM.TabIndex = 28
        Me.numUTM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'numSPCS
        '
        Me.numSPCS.Location = New System.Drawing.Point(400, 378)
        Me.numSPCS.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.numSPCS.Name = "numSPCS"
        Me.numSPCS.Size = New System.Drawing.Size(56, 20)
        Me.numSPCS.TabIndex = 30
        Me.numSPCS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.numSPCS.Value = New Decimal(New Integer() {1000, 0, 0, 0})
        '
        'numARC
        '
        Me.numARC.Location = New System.Drawing.Point(400, 406)
        Me.numARC.Maximum = New Decimal(New Integer() {18, 0, 0, 0})
        Me.numARC.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numARC.Name = "numARC"
        Me.numARC.Size = New System.Drawing.Size(56, 20)
        Me.numARC.TabIndex = 31
        Me.numARC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.numARC.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'txtOther
        '
        Me.txtOther.AcceptsReturn = True
        Me.txtOther.Location = New System.Drawing.Point(496, 72)
        Me.txtOther.Multiline = True
        Me.txtOther.Name = "txtOther"
        Me.txtOther.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtOther.Size = New System.Drawing.Size(216, 280)
        Me.txtOther.TabIndex = 32
        Me.ToolTip1.SetToolTip(Me.txtOther, "complete description of alternate system used for data set")
        '
        'btnOK
        '
        Me.btnOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Image = My.Resources.Resources.Ok_16x16
        Me.btnOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOK.Location = New System.Drawing.Point(552, 450)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 35
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnCancel
        '
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Image = My.Resources.Resources.Cancel_16x16
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.Location = New System.Drawing.Point(633, 450)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 36
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlOblique
        '
        Me.pnlOblique.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlOblique.Controls.Add(Me.rdoPoint)
        Me.pnlOblique.Controls.Add(Me.rdoAzimuth)
        Me.pnlOblique.Location = New System.Drawing.Point(8, 440)
        Me.pnlOblique.Name = "pnlOblique"
        Me.pnlOblique.Size = New System.Drawing.Size(336, 40)
        Me.pnlOblique.TabIndex = 0
        Me.pnlOblique.TabStop = True
        '
        'rdoPoint
        '
        Me.rdoPoint.Location = New System.Drawing.Point(144, 8)
        Me.rdoPoint.Name = "rdoPoint"
        Me.rdoPoint.Size = New System.Drawing.Size(192, 24)
        Me.rdoPoint.TabIndex = 1
        Me.rdoPoint.TabStop = True
        Me.rdoPoint.Text = "Scale Factor at Projection Origin"
        '
        'rdoAzimuth
        '
        Me.rdoAzimuth.Location = New System.Drawing.Point(8, 8)
        Me.rdoAzimuth.Name = "rdoAzimuth"
        Me.rdoAzimuth.Size = New System.Drawing.Size(136, 24)
        Me.rdoAzimuth.TabIndex = 0
        Me.rdoAzimuth.TabStop = True
        Me.rdoAzimuth.Text = "Oblique Line Azimuth"
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'btnParams
        '
        Me.btnParams.Location = New System.Drawing.Point(612, 12)
        Me.btnParams.Name = "btnParams"
        Me.btnParams.Size = New System.Drawing.Size(96, 40)
        Me.btnParams.TabIndex = 33
        Me.btnParams.Text = "View Parameter Descriptions"
        '
        'chkAzLong
        '
        Me.chkAzLong.Location = New System.Drawing.Point(16, 400)
        Me.chkAzLong.Name = "chkAzLong"
        Me.chkAzLong.Size = New System.Drawing.Size(112, 32)
        Me.chkAzLong.TabIndex = 57
        Me.chkAzLong.TabStop = False
        Me.chkAzLong.Text = "Azimuth Measure Point Longitude"
        '
        'chkAzAngle
        '
        Me.chkAzAngle.Location = New System.Drawing.Point(16, 376)
        Me.chkAzAngle.Name = "chkAzAngle"
        Me.chkAzAngle.Size = New System.Drawing.Size(104, 24)
        Me.chkAzAngle.TabIndex = 56
        Me.chkAzAngle.TabStop = False
        Me.chkAzAngle.Text = "Azimuth Angle"
        '
        'chkCenLine
        '
        Me.chkCenLine.Location = New System.Drawing.Point(16, 320)
        Me.chkCenLine.Name = "chkCenLine"
        Me.chkCenLine.Size = New System.Drawing.Size(104, 32)
        Me.chkCenLine.TabIndex = 55
        Me.chkCenLine.TabStop = False
        Me.chkCenLine.Text = "Scale Factor at Center Line"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 360)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 23)
        Me.Label3.TabIndex = 54
        Me.Label3.Text = "Oblique Line Azimuth"
        '
        'chkLatPCen
        '
        Me.chkLatPCen.Location = New System.Drawing.Point(16, 288)
        Me.chkLatPCen.Name = "chkLatPCen"
        Me.chkLatPCen.Size = New System.Drawing.Size(112, 32)
        Me.chkLatPCen.TabIndex = 53
        Me.chkLatPCen.TabStop = False
        Me.chkLatPCen.Text = "Latitude of Projection Center"
        '
        'chkLProjCen
        '
        Me.chkLProjCen.Location = New System.Drawing.Point(16, 256)
        Me.chkLProjCen.Name = "chkLProjCen"
        Me.chkLProjCen.Size = New System.Drawing.Size(112, 32)
        Me.chkLProjCen.TabIndex = 52
        Me.chkLProjCen.TabStop = False
        Me.chkLProjCen.Text = "Longitude of Projection Center"
        '
        'chkPerspective
        '
        Me.chkPerspective.Location = New System.Drawing.Point(16, 224)
        Me.chkPerspective.Name = "chkPerspective"
        Me.chkPerspective.Size = New System.Drawing.Size(104, 32)
        Me.chkPerspective.TabIndex = 51
        Me.chkPerspective.TabStop = False
        Me.chkPerspective.Text = "Ht of Pers Point Above Surface"
        '
        'chkEquator
        '
        Me.chkEquator.Location = New System.Drawing.Point(16, 192)
        Me.chkEquator.Name = "chkEquator"
        Me.chkEquator.Size = New System.Drawing.Size(96, 32)
        Me.chkEquator.TabIndex = 50
        Me.chkEquator.TabStop = False
        Me.chkEquator.Text = "Scale Factor at Equator"
        '
        'chkNorthing
        '
        Me.chkNorthing.Location = New System.Drawing.Point(16, 168)
        Me.chkNorthing.Name = "chkNorthing"
        Me.chkNorthing.Size = New System.Drawing.Size(104, 24)
        Me.chkNorthing.TabIndex = 49
        Me.chkNorthing.TabStop = False
        Me.chkNorthing.Text = "False Northing"
        '
        'chkEasting
        '
        Me.chkEasting.Location = New System.Drawing.Point(16, 144)
        Me.chkEasting.Name = "chkEasting"
        Me.chkEasting.Size = New System.Drawing.Size(112, 24)
        Me.chkEasting.TabIndex = 48
        Me.chkEasting.TabStop = False
        Me.chkEasting.Text = "False Easting"
        '
        'chkLatProjOrig
        '
        Me.chkLatProjOrig.Location = New System.Drawing.Point(16, 112)
        Me.chkLatProjOrig.Name = "chkLatProjOrig"
        Me.chkLatProjOrig.Size = New System.Drawing.Size(112, 32)
        Me.chkLatProjOrig.TabIndex = 47
        Me.chkLatProjOrig.TabStop = False
        Me.chkLatProjOrig.Text = "Latitude of Projection Origin"
        '
        'chkLongCenMer
        '
        Me.chkLongCenMer.Location = New System.Drawing.Point(16, 80)
        Me.chkLongCenMer.Name = "chkLongCenMer"
        Me.chkLongCenMer.Size = New System.Drawing.Size(112, 32)
        Me.chkLongCenMer.TabIndex = 46
        Me.chkLongCenMer.TabStop = False
        Me.chkLongCenMer.Text = "Longitude of Central Meridian"
        '
        'chkStd2
        '
        Me.chkStd2.Location = New System.Drawing.Point(16, 56)
        Me.chkStd2.Name = "chkStd2"
        Me.chkStd2.Size = New System.Drawing.Size(112, 24)
        Me.chkStd2.TabIndex = 45
        Me.chkStd2.TabStop = False
        Me.chkStd2.Text = "Standard Parallel"
        '
        'chkStd1
        '
        Me.chkStd1.Location = New System.Drawing.Point(16, 32)
        Me.chkStd1.Name = "chkStd1"
        Me.chkStd1.Size = New System.Drawing.Size(112, 24)
        Me.chkStd1.TabIndex = 44
        Me.chkStd1.TabStop = False
        Me.chkStd1.Text = "Standard Parallel"
        '
        'chkCentMerid
        '
        Me.chkCentMerid.Location = New System.Drawing.Point(264, 248)
        Me.chkCentMerid.Name = "chkCentMerid"
        Me.chkCentMerid.Size = New System.Drawing.Size(112, 32)
        Me.chkCentMerid.TabIndex = 65
        Me.chkCentMerid.TabStop = False
        Me.chkCentMerid.Text = "Scale Factor at Central Meridian"
        '
        'chkObLiLong2
        '
        Me.chkObLiLong2.Location = New System.Drawing.Point(264, 144)
        Me.chkObLiLong2.Name = "chkObLiLong2"
        Me.chkObLiLong2.Size = New System.Drawing.Size(104, 32)
        Me.chkObLiLong2.TabIndex = 62
        Me.chkObLiLong2.TabStop = False
        Me.chkObLiLong2.Text = "Oblique Line Longitude – 2"
        '
        'chkObLiLat2
        '
        Me.chkObLiLat2.Location = New System.Drawing.Point(264, 112)
        Me.chkObLiLat2.Name = "chkObLiLat2"
        Me.chkObLiLat2.Size = New System.Drawing.Size(104, 32)
        Me.chkObLiLat2.TabIndex = 61
        Me.chkObLiLat2.TabStop = False
        Me.chkObLiLat2.Text = "Oblique Line Latitude – 2"
        '
        'chkObLiLong1
        '
        Me.chkObLiLong1.Location = New System.Drawing.Point(264, 80)
        Me.chkObLiLong1.Name = "chkObLiLong1"
        Me.chkObLiLong1.Size = New System.Drawing.Size(104, 32)
        Me.chkObLiLong1.TabIndex = 60
        Me.chkObLiLong1.TabStop = False
        Me.chkObLiLong1.Text = "Oblique Line Longitude – 1"
        '
        'chkObLiLat1
        '
        Me.chkObLiLat1.Location = New System.Drawing.Point(264, 48)
        Me.chkObLiLat1.Name = "chkObLiLat1"
        Me.chkObLiLat1.Size = New System.Drawing.Size(104, 32)
        Me.chkObLiLat1.TabIndex = 59
        Me.chkObLiLat1.TabStop = False
        Me.chkObLiLat1.Text = "Oblique Line Latitude – 1"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(256, 32)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(112, 23)
        Me.Label4.TabIndex = 58
        Me.Label4.Text = "Oblique Line Point"
        '
        'chkSPCS
        '
        Me.chkSPCS.Location = New System.Drawing.Point(264, 376)
        Me.chkSPCS.Name = "chkSPCS"
        Me.chkSPCS.Size = New System.Drawing.Size(136, 24)
        Me.chkSPCS.TabIndex = 70
        Me.chkSPCS.TabStop = False
        Me.chkSPCS.Text = "SPCS Zone Identifier"
        '
        'chkUPS
        '
        Me.chkUPS.Location = New System.Drawing.Point(264, 352)
        Me.chkUPS.Name = "chkUPS"
        Me.chkUPS.Size = New System.Drawing.Size(128, 24)
        Me.chkUPS.TabIndex = 69
        Me.chkUPS.TabStop = False
        Me.chkUPS.Text = "UPS Zone Identifier"
        '
        'chkUTM
        '
        Me.chkUTM.Location = New System.Drawing.Point(264, 328)
        Me.chkUTM.Name = "chkUTM"
        Me.chkUTM.Size = New System.Drawing.Size(120, 24)
        Me.chkUTM.TabIndex = 68
        Me.chkUTM.TabStop = False
        Me.chkUTM.Text = "UTM Zone Number"
        '
        'chkPath
        '
        Me.chkPath.Location = New System.Drawing.Point(264, 304)
        Me.chkPath.Name = "chkPath"
        Me.chkPath.Size = New System.Drawing.Size(96, 24)
        Me.chkPath.TabIndex = 67
        Me.chkPath.TabStop = False
        Me.chkPath.Text = "Path Number"
        '
        'chkLandsat
        '
        Me.chkLandsat.Location = New System.Drawing.Point(264, 280)
        Me.chkLandsat.Name = "chkLandsat"
        Me.chkLandsat.Size = New System.Drawing.Size(112, 24)
        Me.chkLandsat.TabIndex = 66
        Me.chkLandsat.TabStop = False
        Me.chkLandsat.Text = "Landsat Number"
        '
        'chkProjOrig
        '
        Me.chkProjOrig.Location = New System.Drawing.Point(264, 216)
        Me.chkProjOrig.Name = "chkProjOrig"
        Me.chkProjOrig.Size = New System.Drawing.Size(112, 32)
        Me.chkProjOrig.TabIndex = 64
        Me.chkProjOrig.TabStop = False
        Me.chkProjOrig.Text = "Scale Factor at Projection Origin"
        '
        'chkVertLong
        '
        Me.chkVertLong.Location = New System.Drawing.Point(264, 184)
        Me.chkVertLong.Name = "chkVertLong"
        Me.chkVertLong.Size = New System.Drawing.Size(112, 32)
        Me.chkVertLong.TabIndex = 63
        Me.chkVertLong.TabStop = False
        Me.chkVertLong.Text = "Straight Vertical Long from Pole"
        '
        'chkOther
        '
        Me.chkOther.Location = New System.Drawing.Point(496, 46)
        Me.chkOther.Name = "chkOther"
        Me.chkOther.Size = New System.Drawing.Size(160, 32)
        Me.chkOther.TabIndex = 72
        Me.chkOther.TabStop = False
        Me.chkOther.Text = "Other System Description"
        '
        'chkARC
        '
        Me.chkARC.Location = New System.Drawing.Point(264, 400)
        Me.chkARC.Name = "chkARC"
        Me.chkARC.Size = New System.Drawing.Size(128, 32)
        Me.chkARC.TabIndex = 71
        Me.chkARC.TabStop = False
        Me.chkARC.Text = "ARC System Zone Identifier"
        '
        'cboxUPS
        '
        Me.cboxUPS.FormattingEnabled = True
        Me.cboxUPS.Items.AddRange(New Object() {"A", "B", "Y", "Z"})
        Me.cboxUPS.Location = New System.Drawing.Point(400, 355)
        Me.cboxUPS.Name = "cboxUPS"
        Me.cboxUPS.Size = New System.Drawing.Size(56, 21)
        Me.cboxUPS.TabIndex = 29
        '
        'frmPlanarParams
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(720, 485)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnParams)
        Me.Controls.Add(Me.cboxUPS)
        Me.Controls.Add(Me.txtOther)
        Me.Controls.Add(Me.chkOther)
        Me.Controls.Add(Me.chkARC)
        Me.Controls.Add(Me.numCentMerid)
        Me.Controls.Add(Me.numVertLong)
        Me.Controls.Add(Me.numProjOrig)
        Me.Controls.Add(Me.chkCentMerid)
        Me.Controls.Add(Me.chkObLiLong2)
        Me.Controls.Add(Me.chkObLiLat2)
        Me.Controls.Add(Me.chkObLiLong1)
        Me.Controls.Add(Me.chkObLiLat1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.chkSPCS)
        Me.Controls.Add(Me.chkUPS)
        Me.Controls.Add(Me.chkUTM)
        Me.Controls.Add(Me.chkPath)
        Me.Controls.Add(Me.chkLandsat)
        Me.Controls.Add(Me.chkProjOrig)
        Me.Controls.Add(Me.chkVertLong)
        Me.Controls.Add(Me.chkAzLong)
        Me.Controls.Add(Me.chkAzAngle)
        Me.Controls.Add(Me.chkCenLine)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.chkLatPCen)
        Me.Controls.Add(Me.chkLProjCen)
        Me.Controls.Add(Me.chkPerspective)
        Me.Controls.Add(Me.chkEquator)
        Me.Controls.Add(Me.chkNorthing)
        Me.Controls.Add(Me.chkEasting)
        Me.Controls.Add(Me.chkLatProjOrig)
        Me.Controls.Add(Me.chkLongCenMer)
        Me.Controls.Add(Me.chkStd2)
        Me.Controls.Add(Me.chkStd1)
        Me.Controls.Add(Me.pnlOblique)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.numARC)
        Me.Controls.Add(Me.numSPCS)
        Me.Controls.Add(Me.numUTM)
        Me.Controls.Add(Me.numPath)
        Me.Controls.Add(Me.numLandsat)
        Me.Controls.Add(Me.numObLiLat2)
        Me.Controls.Add(Me.numObLiLong2)
        Me.Controls.Add(Me.numObLiLat1)
        Me.Controls.Add(Me.numObLiLong1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.numAzLong)
        Me.Controls.Add(Me.numAzAngle)
        Me.Controls.Add(Me.numCenLine)
        Me.Controls.Add(Me.numLatPCen)
        Me.Controls.Add(Me.numLongPCen)
        Me.Controls.Add(Me.numPerspective)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.numEquator)
        Me.Controls.Add(Me.numNorthing)
        Me.Controls.Add(Me.numEasting)
        Me.Controls.Add(Me.numLatProjOrig)
        Me.Controls.Add(Me.numLongCenMerid)
        Me.Controls.Add(Me.numStdP2)
        Me.Controls.Add(Me.numStdP1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmPlanarParams"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Planar System Parameters"
        CType(Me.numStdP1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numStdP2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numLongCenMerid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numLatProjOrig, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numEasting, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numNorthing, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numEquator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numPerspective, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numLongPCen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numLatPCen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numCenLine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numAzAngle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numAzLong, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numObLiLat1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numObLiLong1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numObLiLat2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numObLiLong2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numVertLong, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numProjOrig, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numLandsat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numPath, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numCentMerid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUTM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSPCS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numARC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlOblique.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
