Partial Class Tramas
    Inherits System.Windows.Forms.UserControl

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim resourceManager As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Tramas))
        Me.Lb1Inve = New System.Windows.Forms.Label()
        Me.LbB1Desc = New System.Windows.Forms.Label()
        Me.LbC1Local = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.PicBoxSeccion = New System.Windows.Forms.PictureBox()
        Me.PnlOpciones = New System.Windows.Forms.Panel()
        Me.TbC1Altura = New System.Windows.Forms.Label()
        Me.TbC4Ancho = New EvteTro.CasillaTexto()
        Me.ChB02Alt = New EvteTro.CasillaTexto()
        Me.txbInvocacion = New EvteTro.CtlCheckBox()
        Me.txbDecRadio = New EvteTro.CasillaTexto()
        Me.btImg4 = New EvteTro.LabelMensaje()
        Me.TbA1NoMover = New EvteTro.CasillaTexto()
        Me.ColorSlted1 = New EvteTro.SelColor()
        Me.btSelBlock = New EvteTro.Icono()
        Me.BtnCrtSeccion = New EvteTro.LabelMensaje()
        Me.LbD08Img5 = New System.Windows.Forms.Label()
        Me.LbD08Img = New System.Windows.Forms.Label()
        Me.panelOpciones = New EvteTro.PanelOpciones()
        Me.Pctb2rr = New System.Windows.Forms.Panel()
        Me.chxC4Rotate = New EvteTro.CtlCheckBox()
        Me.ColorSlted = New EvteTro.SelColor()
        Me.seleccionBlock = New EvteTro.Icono()
        Me.clrPnl = New System.Windows.Forms.Panel()
        Me.TbA1Complet = New System.Windows.Forms.Label()
        Me.LbE2Color = New EvteTro.SelColor()
        Me.TbE2Color = New System.Windows.Forms.Label()
        Me.LbB1Local = New EvteTro.CtlCheckBox()
        Me.tbD4Radio = New EvteTro.CasillaTexto()
        Me.LbA1Req = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.lblMensajePlanos = New EvteTro.LabelMensaje()
        Me.lbForjado = New EvteTro.LabelMensaje()
        Me.lblMensajeCapa = New EvteTro.LabelMensaje()
        Me.SeccionIcono = New EvteTro.LabelMensaje()
        Me.PnlAlternativas = New EvteTro.PanelOpciones()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.PanelForjados = New EvteTro.PanelOpciones()
        Me.lblOrden = New EvteTro.LabelMensaje()
        Me.LbEnlaceVigas = New EvteTro.LabelMensaje()
        Me.LbEnlaceSolera = New EvteTro.LabelMensaje()
        Me.SelColor1 = New EvteTro.LabelMensaje()
        Me.LbB42Usuario = New System.Windows.Forms.Label()
        Me.LblT4Usuario = New System.Windows.Forms.Label()
        Me.cbDir = New System.Windows.Forms.ComboBox()
        Me.PnlTema = New System.Windows.Forms.Panel()
        Me.L1Color1 = New EvteTro.SelColor()
        Me.PnlDim5 = New EvteTro.LabelMensaje()
        Me.AlmacenReves = New EvteTro.Almacen()
        Me.TabControl1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.PicBoxSeccion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlOpciones.SuspendLayout()
        CType(Me.btSelBlock, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pctb2rr.SuspendLayout()
        CType(Me.seleccionBlock, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.clrPnl.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.PnlTema.SuspendLayout()
        Me.SuspendLayout()
        'Lb1Inve
        Me.Lb1Inve.AutoSize = True
        Me.Lb1Inve.Font = New System.Drawing.Font(Resources.StringTable.GetString(7208), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb1Inve.Location = New System.Drawing.Point(3, 5)
        Me.Lb1Inve.Name = Resources.StringTable.GetString(7222)
        Me.Lb1Inve.Size = New System.Drawing.Size(42, 14)
        Me.Lb1Inve.TabIndex = 2
        Me.Lb1Inve.Text = Resources.StringTable.GetString(7238)
        'LbB1Desc
        Me.LbB1Desc.AutoSize = True
        Me.LbB1Desc.Font = New System.Drawing.Font(Resources.StringTable.GetString(7256), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbB1Desc.Location = New System.Drawing.Point(109, 5)
        Me.LbB1Desc.Name = Resources.StringTable.GetString(7270)
        Me.LbB1Desc.Size = New System.Drawing.Size(52, 14)
        Me.LbB1Desc.TabIndex = 4
        Me.LbB1Desc.Text = Resources.StringTable.GetString(7286)
        'LbC1Local
        Me.LbC1Local.AutoSize = True
        Me.LbC1Local.Font = New System.Drawing.Font(Resources.StringTable.GetString(7308), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbC1Local.Location = New System.Drawing.Point(3, 37)
        Me.LbC1Local.Name = Resources.StringTable.GetString(7322)
        Me.LbC1Local.Size = New System.Drawing.Size(80, 14)
        Me.LbC1Local.TabIndex = 5
        Me.LbC1Local.Text = Resources.StringTable.GetString(7338)
        'TabControl1
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Location = New System.Drawing.Point(3, 35)
        Me.TabControl1.MinimumSize = New System.Drawing.Size(252, 292)
        Me.TabControl1.Name = Resources.StringTable.GetString(7376)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(256, 315)
        Me.TabControl1.TabIndex = 2
        'TabPage3
        Me.TabPage3.Controls.Add(Me.PicBoxSeccion)
        Me.TabPage3.Controls.Add(Me.PnlOpciones)
        Me.TabPage3.Controls.Add(Me.ColorSlted1)
        Me.TabPage3.Controls.Add(Me.btSelBlock)
        Me.TabPage3.Controls.Add(Me.BtnCrtSeccion)
        Me.TabPage3.Controls.Add(Me.LbD08Img5)
        Me.TabPage3.Controls.Add(Me.LbD08Img)
        Me.TabPage3.Controls.Add(Me.panelOpciones)
        Me.TabPage3.Controls.Add(Me.Pctb2rr)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = Resources.StringTable.GetString(7398)
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(248, 289)
        Me.TabPage3.TabIndex = 0
        Me.TabPage3.Text = Resources.StringTable.GetString(7420)
        Me.TabPage3.UseVisualStyleBackColor = True
        'PicBoxSeccion
        Me.PicBoxSeccion.BackColor = System.Drawing.Color.Transparent
        Me.PicBoxSeccion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicBoxSeccion.Cursor = System.Windows.Forms.Cursors.No
        Me.PicBoxSeccion.Image = CType(resourceManager.GetObject(Resources.StringTable.GetString(7436)), System.Drawing.Image)
        Me.PicBoxSeccion.Location = New System.Drawing.Point(45, 37)
        Me.PicBoxSeccion.Name = Resources.StringTable.GetString(7480)
        Me.PicBoxSeccion.Size = New System.Drawing.Size(173, 85)
        Me.PicBoxSeccion.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBoxSeccion.TabIndex = 19
        Me.PicBoxSeccion.TabStop = False
        'PnlOpciones
        Me.PnlOpciones.Controls.Add(Me.TbC1Altura)
        Me.PnlOpciones.Controls.Add(Me.TbC4Ancho)
        Me.PnlOpciones.Controls.Add(Me.Lb1Inve)
        Me.PnlOpciones.Controls.Add(Me.LbC1Local)
        Me.PnlOpciones.Controls.Add(Me.ChB02Alt)
        Me.PnlOpciones.Controls.Add(Me.txbInvocacion)
        Me.PnlOpciones.Controls.Add(Me.txbDecRadio)
        Me.PnlOpciones.Controls.Add(Me.btImg4)
        Me.PnlOpciones.Controls.Add(Me.TbA1NoMover)
        Me.PnlOpciones.Controls.Add(Me.LbB1Desc)
        Me.PnlOpciones.Location = New System.Drawing.Point(12, 145)
        Me.PnlOpciones.Name = Resources.StringTable.GetString(7512)
        Me.PnlOpciones.Size = New System.Drawing.Size(224, 94)
        Me.PnlOpciones.TabIndex = 18
        'TbC1Altura
        Me.TbC1Altura.AutoSize = True
        Me.TbC1Altura.Font = New System.Drawing.Font(Resources.StringTable.GetString(7556), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbC1Altura.Location = New System.Drawing.Point(130, 37)
        Me.TbC1Altura.Name = Resources.StringTable.GetString(7570)
        Me.TbC1Altura.Size = New System.Drawing.Size(17, 14)
        Me.TbC1Altura.TabIndex = 16
        Me.TbC1Altura.Text = Resources.StringTable.GetString(7586)
        'TbC4Ancho
        Me.TbC4Ancho._ARK_IncrementoSlider = 0.1!
        Me.TbC4Ancho._ARK_MaximunValue = 0.0!
        Me.TbC4Ancho._ARK_MinimunValue = 0.0!
        Me.TbC4Ancho._ARK_Numero_Decimales = 2
        Me.TbC4Ancho._ARK_Slider = False
        Me.TbC4Ancho._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Numero
        Me.TbC4Ancho._ARK_Varias_Fuentes = False
        Me.TbC4Ancho.Font = New System.Drawing.Font(Resources.StringTable.GetString(7594), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbC4Ancho.ForeColor = System.Drawing.Color.Black
        Me.TbC4Ancho.Location = New System.Drawing.Point(148, 34)
        Me.TbC4Ancho.Name = Resources.StringTable.GetString(7608)
        Me.TbC4Ancho.Size = New System.Drawing.Size(39, 20)
        Me.TbC4Ancho.TabIndex = 15
        Me.TbC4Ancho.Text = ""
        'ChB02Alt
        Me.ChB02Alt._ARK_IncrementoSlider = 0.05!
        Me.ChB02Alt._ARK_MaximunValue = -1.0!
        Me.ChB02Alt._ARK_MinimunValue = 0.005!
        Me.ChB02Alt._ARK_Numero_Decimales = 3
        Me.ChB02Alt._ARK_Slider = False
        Me.ChB02Alt._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Numero
        Me.ChB02Alt._ARK_Varias_Fuentes = False
        Me.ChB02Alt.Font = New System.Drawing.Font(Resources.StringTable.GetString(7634), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChB02Alt.ForeColor = System.Drawing.Color.Black
        Me.ChB02Alt.Location = New System.Drawing.Point(49, 2)
        Me.ChB02Alt.Name = Resources.StringTable.GetString(7648)
        Me.ChB02Alt.Size = New System.Drawing.Size(54, 20)
        Me.ChB02Alt.TabIndex = 1
        Me.ChB02Alt.Text = ""
        'txbInvocacion
        Me.txbInvocacion._ARK_Varias_Fuentes = False
        Me.txbInvocacion.AutoSize = True
        Me.txbInvocacion.Location = New System.Drawing.Point(8, 69)
        Me.txbInvocacion.Name = Resources.StringTable.GetString(7664)
        Me.txbInvocacion.Size = New System.Drawing.Size(184, 17)
        Me.txbInvocacion.TabIndex = 14
        Me.txbInvocacion.Text = Resources.StringTable.GetString(7692)
        Me.txbInvocacion.UseVisualStyleBackColor = True
        'txbDecRadio
        Me.txbDecRadio._ARK_IncrementoSlider = 1.0!
        Me.txbDecRadio._ARK_MaximunValue = 180.0!
        Me.txbDecRadio._ARK_MinimunValue = 0.0!
        Me.txbDecRadio._ARK_Numero_Decimales = 2
        Me.txbDecRadio._ARK_Slider = False
        Me.txbDecRadio._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Numero
        Me.txbDecRadio._ARK_Varias_Fuentes = False
        Me.txbDecRadio.Font = New System.Drawing.Font(Resources.StringTable.GetString(7764), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txbDecRadio.ForeColor = System.Drawing.Color.Black
        Me.txbDecRadio.Location = New System.Drawing.Point(165, 2)
        Me.txbDecRadio.Name = Resources.StringTable.GetString(7778)
        Me.txbDecRadio.Size = New System.Drawing.Size(45, 20)
        Me.txbDecRadio.TabIndex = 3
        Me.txbDecRadio.Text = ""
        'btImg4
        Me.btImg4._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Tag
        Me.btImg4._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Imagen
        Me.btImg4.AutoSize = True
        Me.btImg4.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btImg4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btImg4.FlatAppearance.BorderSize = 0
        Me.btImg4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btImg4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btImg4.Image = CType(resourceManager.GetObject(Resources.StringTable.GetString(7798)), System.Drawing.Image)
        Me.btImg4.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btImg4.Location = New System.Drawing.Point(189, 31)
        Me.btImg4.Margin = New System.Windows.Forms.Padding(0)
        Me.btImg4.Name = Resources.StringTable.GetString(7844)
        Me.btImg4.Size = New System.Drawing.Size(26, 22)
        Me.btImg4.TabIndex = 7
        Me.btImg4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btImg4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btImg4.UseVisualStyleBackColor = True
        'TbA1NoMover
        Me.TbA1NoMover._ARK_IncrementoSlider = 0.1!
        Me.TbA1NoMover._ARK_MaximunValue = 0.0!
        Me.TbA1NoMover._ARK_MinimunValue = 0.0!
        Me.TbA1NoMover._ARK_Numero_Decimales = 2
        Me.TbA1NoMover._ARK_Slider = False
        Me.TbA1NoMover._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Numero
        Me.TbA1NoMover._ARK_Varias_Fuentes = False
        Me.TbA1NoMover.Font = New System.Drawing.Font(Resources.StringTable.GetString(7878), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbA1NoMover.ForeColor = System.Drawing.Color.Black
        Me.TbA1NoMover.Location = New System.Drawing.Point(85, 34)
        Me.TbA1NoMover.Name = Resources.StringTable.GetString(7892)
        Me.TbA1NoMover.Size = New System.Drawing.Size(39, 20)
        Me.TbA1NoMover.TabIndex = 6
        Me.TbA1NoMover.Text = ""
        'ColorSlted1
        Me.ColorSlted1._ARK_NoMostrarSeleccion = True
        Me.ColorSlted1._ARK_Valor = Resources.StringTable.GetString(7918)
        Me.ColorSlted1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ColorSlted1.Location = New System.Drawing.Point(45, 37)
        Me.ColorSlted1.Name = Resources.StringTable.GetString(7924)
        Me.ColorSlted1.Size = New System.Drawing.Size(173, 85)
        Me.ColorSlted1.TabIndex = 17
        'btSelBlock
        Me.btSelBlock._ARK_Directorio = Resources.StringTable.GetString(7952)
        Me.btSelBlock._ARK_DirectorioBase = Resources.StringTable.GetString(7968)
        Me.btSelBlock._ARK_Extension = Resources.StringTable.GetString(7988)
        Me.btSelBlock._ARK_FormatoNuevo = False
        Me.btSelBlock._ARK_MostrarTitulo = False
        Me.btSelBlock._ARK_NoMostrarAlmacen = False
        Me.btSelBlock._ARK_TipoAlmacen = EvteTro.Icono.tiposIcono.Bloque
        Me.btSelBlock._ARK_TipoControl = EvteTro.Icono.tipoControl.invisble
        Me.btSelBlock._ARK_TipoFormatoDato = Resources.StringTable.GetString(7998)
        Me.btSelBlock._ARK_TituloDirectorios = Nothing
        Me.btSelBlock._ARK_Valor = Nothing
        Me.btSelBlock._ARK_Varias_Fuentes = False
        Me.btSelBlock.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btSelBlock.Location = New System.Drawing.Point(45, 37)
        Me.btSelBlock.Name = Resources.StringTable.GetString(8018)
        Me.btSelBlock.Size = New System.Drawing.Size(173, 85)
        Me.btSelBlock.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btSelBlock.TabIndex = 16
        Me.btSelBlock.TabStop = False
        'BtnCrtSeccion
        Me.BtnCrtSeccion._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Tag
        Me.BtnCrtSeccion._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Imagen
        Me.BtnCrtSeccion.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnCrtSeccion.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BtnCrtSeccion.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnCrtSeccion.FlatAppearance.BorderSize = 0
        Me.BtnCrtSeccion.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.BtnCrtSeccion.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCrtSeccion.Font = New System.Drawing.Font(Resources.StringTable.GetString(8050), 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCrtSeccion.Image = CType(resourceManager.GetObject(Resources.StringTable.GetString(8064)), System.Drawing.Image)
        Me.BtnCrtSeccion.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnCrtSeccion.Location = New System.Drawing.Point(12, 243)
        Me.BtnCrtSeccion.Name = Resources.StringTable.GetString(8108)
        Me.BtnCrtSeccion.Size = New System.Drawing.Size(230, 40)
        Me.BtnCrtSeccion.TabIndex = 15
        Me.BtnCrtSeccion.Text = Resources.StringTable.GetString(8140)
        Me.BtnCrtSeccion.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BtnCrtSeccion.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnCrtSeccion.UseVisualStyleBackColor = True
        'LbD08Img5
        Me.LbD08Img5.AutoSize = True
        Me.LbD08Img5.Font = New System.Drawing.Font(Resources.StringTable.GetString(8276), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbD08Img5.Location = New System.Drawing.Point(6, 128)
        Me.LbD08Img5.Name = Resources.StringTable.GetString(8290)
        Me.LbD08Img5.Size = New System.Drawing.Size(157, 14)
        Me.LbD08Img5.TabIndex = 12
        Me.LbD08Img5.Text = Resources.StringTable.GetString(8306)
        'LbD08Img
        Me.LbD08Img.AutoSize = True
        Me.LbD08Img.Font = New System.Drawing.Font(Resources.StringTable.GetString(8370), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbD08Img.Location = New System.Drawing.Point(10, 12)
        Me.LbD08Img.Name = Resources.StringTable.GetString(8384)
        Me.LbD08Img.Size = New System.Drawing.Size(33, 14)
        Me.LbD08Img.TabIndex = 10
        Me.LbD08Img.Text = Resources.StringTable.GetString(8400)
        'panelOpciones
        Me.panelOpciones._ARK_MultiSelect = False
        Me.panelOpciones._ARK_Ordenar = False
        Me.panelOpciones._ARK_Origen = EvteTro.PanelOpciones.Origen.File
        Me.panelOpciones._ARK_padding = New System.Windows.Forms.Padding(-2, 0, 0, 0)
        Me.panelOpciones._ARK_Path = Resources.StringTable.GetString(8416)
        Me.panelOpciones._ARK_PuedoBorrar = False
        Me.panelOpciones._ARK_TipoLista = EvteTro.PanelOpciones.TiposLista.Pictures
        Me.panelOpciones._ARK_UsarClavesRegistro = False
        Me.panelOpciones._ARK_Varias_Fuentes = False
        Me.panelOpciones.Font = New System.Drawing.Font(Resources.StringTable.GetString(8484), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panelOpciones.Location = New System.Drawing.Point(47, 6)
        Me.panelOpciones.Margin = New System.Windows.Forms.Padding(0)
        Me.panelOpciones.Name = Resources.StringTable.GetString(8498)
        Me.panelOpciones.Size = New System.Drawing.Size(172, 26)
        Me.panelOpciones.TabIndex = 9
        Me.panelOpciones.Tag = ""
        'Pctb2rr
        Me.Pctb2rr.Controls.Add(Me.chxC4Rotate)
        Me.Pctb2rr.Controls.Add(Me.ColorSlted)
        Me.Pctb2rr.Controls.Add(Me.seleccionBlock)
        Me.Pctb2rr.Controls.Add(Me.clrPnl)
        Me.Pctb2rr.Controls.Add(Me.TbA1Complet)
        Me.Pctb2rr.Controls.Add(Me.LbB1Local)
        Me.Pctb2rr.Controls.Add(Me.tbD4Radio)
        Me.Pctb2rr.Controls.Add(Me.LbA1Req)
        Me.Pctb2rr.Location = New System.Drawing.Point(3, 35)
        Me.Pctb2rr.Name = Resources.StringTable.GetString(8512)
        Me.Pctb2rr.Size = New System.Drawing.Size(239, 209)
        Me.Pctb2rr.TabIndex = 20
        'chxC4Rotate
        Me.chxC4Rotate._ARK_Varias_Fuentes = False
        Me.chxC4Rotate.AutoSize = True
        Me.chxC4Rotate.Location = New System.Drawing.Point(12, 188)
        Me.chxC4Rotate.Name = Resources.StringTable.GetString(8546)
        Me.chxC4Rotate.Size = New System.Drawing.Size(160, 17)
        Me.chxC4Rotate.TabIndex = 18
        Me.chxC4Rotate.Text = Resources.StringTable.GetString(8586)
        Me.chxC4Rotate.UseVisualStyleBackColor = True
        'ColorSlted
        Me.ColorSlted._ARK_NoMostrarSeleccion = True
        Me.ColorSlted._ARK_Valor = Resources.StringTable.GetString(8644)
        Me.ColorSlted.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ColorSlted.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ColorSlted.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ColorSlted.Location = New System.Drawing.Point(157, 130)
        Me.ColorSlted.Name = Resources.StringTable.GetString(8650)
        Me.ColorSlted.Size = New System.Drawing.Size(74, 21)
        Me.ColorSlted.TabIndex = 11
        'seleccionBlock
        Me.seleccionBlock._ARK_Directorio = Resources.StringTable.GetString(8686)
        Me.seleccionBlock._ARK_DirectorioBase = Resources.StringTable.GetString(8724)
        Me.seleccionBlock._ARK_Extension = Resources.StringTable.GetString(8744)
        Me.seleccionBlock._ARK_FormatoNuevo = False
        Me.seleccionBlock._ARK_MostrarTitulo = False
        Me.seleccionBlock._ARK_NoMostrarAlmacen = False
        Me.seleccionBlock._ARK_TipoAlmacen = EvteTro.Icono.tiposIcono.Linea
        Me.seleccionBlock._ARK_TipoControl = EvteTro.Icono.tipoControl.invisble
        Me.seleccionBlock._ARK_TipoFormatoDato = Resources.StringTable.GetString(8754)
        Me.seleccionBlock._ARK_TituloDirectorios = Nothing
        Me.seleccionBlock._ARK_Valor = Nothing
        Me.seleccionBlock._ARK_Varias_Fuentes = False
        Me.seleccionBlock.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.seleccionBlock.Cursor = System.Windows.Forms.Cursors.Hand
        Me.seleccionBlock.Location = New System.Drawing.Point(42, 2)
        Me.seleccionBlock.Name = Resources.StringTable.GetString(8774)
        Me.seleccionBlock.Size = New System.Drawing.Size(159, 121)
        Me.seleccionBlock.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.seleccionBlock.TabIndex = 15
        Me.seleccionBlock.TabStop = False
        'clrPnl
        Me.clrPnl.Controls.Add(Me.TbE2Color)
        Me.clrPnl.Controls.Add(Me.LbE2Color)
        Me.clrPnl.Location = New System.Drawing.Point(83, 158)
        Me.clrPnl.Name = Resources.StringTable.GetString(8810)
        Me.clrPnl.Size = New System.Drawing.Size(154, 26)
        Me.clrPnl.TabIndex = 10
        'TbE2Color
        Me.TbE2Color.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TbE2Color.AutoSize = True
        Me.TbE2Color.Location = New System.Drawing.Point(36, 7)
        Me.TbE2Color.Name = Resources.StringTable.GetString(8840)
        Me.TbE2Color.Size = New System.Drawing.Size(34, 13)
        Me.TbE2Color.TabIndex = 10
        Me.TbE2Color.Text = Resources.StringTable.GetString(8858)
        'LbE2Color
        Me.LbE2Color._ARK_NoMostrarSeleccion = True
        Me.LbE2Color._ARK_Valor = Resources.StringTable.GetString(8874)
        Me.LbE2Color.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LbE2Color.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LbE2Color.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LbE2Color.Location = New System.Drawing.Point(73, 3)
        Me.LbE2Color.Name = Resources.StringTable.GetString(8880)
        Me.LbE2Color.Size = New System.Drawing.Size(74, 21)
        Me.LbE2Color.TabIndex = 9
        'TbA1Complet
        Me.TbA1Complet.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TbA1Complet.AutoSize = True
        Me.TbA1Complet.Location = New System.Drawing.Point(119, 133)
        Me.TbA1Complet.Name = Resources.StringTable.GetString(8916)
        Me.TbA1Complet.Size = New System.Drawing.Size(34, 13)
        Me.TbA1Complet.TabIndex = 8
        Me.TbA1Complet.Text = Resources.StringTable.GetString(8934)
        'LbB1Local
        Me.LbB1Local._ARK_Varias_Fuentes = False
        Me.LbB1Local.AutoSize = True
        Me.LbB1Local.Location = New System.Drawing.Point(12, 162)
        Me.LbB1Local.Name = Resources.StringTable.GetString(8950)
        Me.LbB1Local.Size = New System.Drawing.Size(72, 17)
        Me.LbB1Local.TabIndex = 7
        Me.LbB1Local.Text = Resources.StringTable.GetString(8990)
        Me.LbB1Local.UseVisualStyleBackColor = True
        'tbD4Radio
        Me.tbD4Radio._ARK_IncrementoSlider = 1.0!
        Me.tbD4Radio._ARK_MaximunValue = 180.0!
        Me.tbD4Radio._ARK_MinimunValue = 0.0!
        Me.tbD4Radio._ARK_Numero_Decimales = 2
        Me.tbD4Radio._ARK_Slider = False
        Me.tbD4Radio._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Numero
        Me.tbD4Radio._ARK_Varias_Fuentes = False
        Me.tbD4Radio.Font = New System.Drawing.Font(Resources.StringTable.GetString(9014), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbD4Radio.ForeColor = System.Drawing.Color.Black
        Me.tbD4Radio.Location = New System.Drawing.Point(65, 130)
        Me.tbD4Radio.Name = Resources.StringTable.GetString(9028)
        Me.tbD4Radio.Size = New System.Drawing.Size(45, 20)
        Me.tbD4Radio.TabIndex = 5
        Me.tbD4Radio.Text = ""
        'LbA1Req
        Me.LbA1Req.AutoSize = True
        Me.LbA1Req.Font = New System.Drawing.Font(Resources.StringTable.GetString(9068), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbA1Req.Location = New System.Drawing.Point(9, 133)
        Me.LbA1Req.Name = Resources.StringTable.GetString(9082)
        Me.LbA1Req.Size = New System.Drawing.Size(52, 14)
        Me.LbA1Req.TabIndex = 6
        Me.LbA1Req.Text = Resources.StringTable.GetString(9098)
        'TabPage2
        Me.TabPage2.Controls.Add(Me.lblMensajePlanos)
        Me.TabPage2.Controls.Add(Me.lbForjado)
        Me.TabPage2.Controls.Add(Me.lblMensajeCapa)
        Me.TabPage2.Controls.Add(Me.SeccionIcono)
        Me.TabPage2.Controls.Add(Me.PnlAlternativas)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = Resources.StringTable.GetString(9120)
        Me.TabPage2.Size = New System.Drawing.Size(248, 289)
        Me.TabPage2.TabIndex = 2
        Me.TabPage2.Text = Resources.StringTable.GetString(9148)
        Me.TabPage2.UseVisualStyleBackColor = True
        'lblMensajePlanos
        Me.lblMensajePlanos._ARK_FormaControl = EvteTro.LabelMensaje.Forma.flecha2
        Me.lblMensajePlanos._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Imagen
        Me.lblMensajePlanos.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.lblMensajePlanos.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMensajePlanos.FlatAppearance.BorderSize = 0
        Me.lblMensajePlanos.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.lblMensajePlanos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblMensajePlanos.Font = New System.Drawing.Font(Resources.StringTable.GetString(9188), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMensajePlanos.Image = CType(resourceManager.GetObject(Resources.StringTable.GetString(9202)), System.Drawing.Image)
        Me.lblMensajePlanos.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMensajePlanos.Location = New System.Drawing.Point(5, 246)
        Me.lblMensajePlanos.Name = Resources.StringTable.GetString(9244)
        Me.lblMensajePlanos.Size = New System.Drawing.Size(233, 40)
        Me.lblMensajePlanos.TabIndex = 15
        Me.lblMensajePlanos.Text = Resources.StringTable.GetString(9274)
        Me.lblMensajePlanos.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMensajePlanos.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.lblMensajePlanos.UseVisualStyleBackColor = True
        'lbForjado
        Me.lbForjado._ARK_FormaControl = EvteTro.LabelMensaje.Forma.TablaHorizontal
        Me.lbForjado._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Imagen
        Me.lbForjado.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.lbForjado.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbForjado.FlatAppearance.BorderSize = 0
        Me.lbForjado.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.lbForjado.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lbForjado.Image = CType(resourceManager.GetObject(Resources.StringTable.GetString(9424)), System.Drawing.Image)
        Me.lbForjado.ImageAlign = System.Drawing.ContentAlignment.TopRight
        Me.lbForjado.Location = New System.Drawing.Point(142, 217)
        Me.lbForjado.Name = Resources.StringTable.GetString(9462)
        Me.lbForjado.Size = New System.Drawing.Size(96, 26)
        Me.lbForjado.TabIndex = 14
        Me.lbForjado.Text = Resources.StringTable.GetString(9488)
        Me.lbForjado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbForjado.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.lbForjado.UseVisualStyleBackColor = True
        'lblMensajeCapa
        Me.lblMensajeCapa._ARK_FormaControl = EvteTro.LabelMensaje.Forma.flecha
        Me.lblMensajeCapa._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Imagen
        Me.lblMensajeCapa.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.lblMensajeCapa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMensajeCapa.FlatAppearance.BorderSize = 0
        Me.lblMensajeCapa.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.lblMensajeCapa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblMensajeCapa.Image = CType(resourceManager.GetObject(Resources.StringTable.GetString(9518)), System.Drawing.Image)
        Me.lblMensajeCapa.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMensajeCapa.Location = New System.Drawing.Point(25, 217)
        Me.lblMensajeCapa.Name = Resources.StringTable.GetString(9556)
        Me.lblMensajeCapa.Size = New System.Drawing.Size(106, 26)
        Me.lblMensajeCapa.TabIndex = 13
        Me.lblMensajeCapa.Text = Resources.StringTable.GetString(9582)
        Me.lblMensajeCapa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblMensajeCapa.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.lblMensajeCapa.UseVisualStyleBackColor = True
        'SeccionIcono
        Me.SeccionIcono._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Informacion
        Me.SeccionIcono._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Imagen
        Me.SeccionIcono.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.SeccionIcono.Cursor = System.Windows.Forms.Cursors.Default
        Me.SeccionIcono.FlatAppearance.BorderSize = 0
        Me.SeccionIcono.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.SeccionIcono.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SeccionIcono.Font = New System.Drawing.Font(Resources.StringTable.GetString(9614), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SeccionIcono.Image = CType(resourceManager.GetObject(Resources.StringTable.GetString(9628)), System.Drawing.Image)
        Me.SeccionIcono.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.SeccionIcono.Location = New System.Drawing.Point(5, 6)
        Me.SeccionIcono.Name = Resources.StringTable.GetString(9670)
        Me.SeccionIcono.Size = New System.Drawing.Size(233, 40)
        Me.SeccionIcono.TabIndex = 12
        Me.SeccionIcono.Text = Resources.StringTable.GetString(9700)
        Me.SeccionIcono.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.SeccionIcono.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.SeccionIcono.UseVisualStyleBackColor = True
        'PnlAlternativas
        Me.PnlAlternativas._ARK_AjustarLineas = False
        Me.PnlAlternativas._ARK_AnchoControles = 185
        Me.PnlAlternativas._ARK_MultiSelect = False
        Me.PnlAlternativas._ARK_Ordenar = False
        Me.PnlAlternativas._ARK_Origen = EvteTro.PanelOpciones.Origen.File
        Me.PnlAlternativas._ARK_padding = New System.Windows.Forms.Padding(0)
        Me.PnlAlternativas._ARK_Path = Resources.StringTable.GetString(9834)
        Me.PnlAlternativas._ARK_PuedoBorrar = False
        Me.PnlAlternativas._ARK_UsarClavesRegistro = False
        Me.PnlAlternativas._ARK_Varias_Fuentes = False
        Me.PnlAlternativas.AutoScroll = True
        Me.PnlAlternativas.Font = New System.Drawing.Font(Resources.StringTable.GetString(9904), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlAlternativas.Location = New System.Drawing.Point(31, 44)
        Me.PnlAlternativas.Margin = New System.Windows.Forms.Padding(0)
        Me.PnlAlternativas.Name = Resources.StringTable.GetString(9918)
        Me.PnlAlternativas.Size = New System.Drawing.Size(207, 172)
        Me.PnlAlternativas.TabIndex = 10
        Me.PnlAlternativas.Tag = ""
        'TabPage4
        Me.TabPage4.Controls.Add(Me.PanelForjados)
        Me.TabPage4.Controls.Add(Me.lblOrden)
        Me.TabPage4.Controls.Add(Me.LbEnlaceVigas)
        Me.TabPage4.Controls.Add(Me.LbEnlaceSolera)
        Me.TabPage4.Controls.Add(Me.SelColor1)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = Resources.StringTable.GetString(9952)
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(248, 289)
        Me.TabPage4.TabIndex = 1
        Me.TabPage4.Text = Resources.StringTable.GetString(9972)
        Me.TabPage4.UseVisualStyleBackColor = True
        'PanelForjados
        Me.PanelForjados._ARK_AnchoControles = 150
        Me.PanelForjados._ARK_MultiSelect = False
        Me.PanelForjados._ARK_Ordenar = False
        Me.PanelForjados._ARK_Origen = EvteTro.PanelOpciones.Origen.File
        Me.PanelForjados._ARK_padding = New System.Windows.Forms.Padding(0)
        Me.PanelForjados._ARK_Path = Resources.StringTable.GetString(10008)
        Me.PanelForjados._ARK_PuedoBorrar = False
        Me.PanelForjados._ARK_TipoLista = EvteTro.PanelOpciones.TiposLista.Texto
        Me.PanelForjados._ARK_UsarClavesRegistro = False
        Me.PanelForjados._ARK_Varias_Fuentes = False
        Me.PanelForjados.AutoScroll = True
        Me.PanelForjados.BackColor = System.Drawing.Color.Transparent
        Me.PanelForjados.Font = New System.Drawing.Font(Resources.StringTable.GetString(10064), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelForjados.Location = New System.Drawing.Point(46, 77)
        Me.PanelForjados.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelForjados.Name = Resources.StringTable.GetString(10078)
        Me.PanelForjados.Size = New System.Drawing.Size(156, 75)
        Me.PanelForjados.TabIndex = 11
        Me.PanelForjados.Tag = ""
        'lblOrden
        Me.lblOrden._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Enlace
        Me.lblOrden._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Imagen
        Me.lblOrden.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.lblOrden.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblOrden.FlatAppearance.BorderSize = 0
        Me.lblOrden.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.lblOrden.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblOrden.Font = New System.Drawing.Font(Resources.StringTable.GetString(10100), 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOrden.Image = CType(resourceManager.GetObject(Resources.StringTable.GetString(10114)), System.Drawing.Image)
        Me.lblOrden.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOrden.Location = New System.Drawing.Point(13, 261)
        Me.lblOrden.Name = Resources.StringTable.GetString(10146)
        Me.lblOrden.Size = New System.Drawing.Size(229, 22)
        Me.lblOrden.TabIndex = 4
        Me.lblOrden.Text = Resources.StringTable.GetString(10166)
        Me.lblOrden.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblOrden.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.lblOrden.UseVisualStyleBackColor = True
        'LbEnlaceVigas
        Me.LbEnlaceVigas._ARK_FormaControl = EvteTro.LabelMensaje.Forma.flecha8
        Me.LbEnlaceVigas._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Texto
        Me.LbEnlaceVigas.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.LbEnlaceVigas.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LbEnlaceVigas.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGray
        Me.LbEnlaceVigas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LbEnlaceVigas.Font = New System.Drawing.Font(Resources.StringTable.GetString(10246), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbEnlaceVigas.Image = CType(resourceManager.GetObject(Resources.StringTable.GetString(10260)), System.Drawing.Image)
        Me.LbEnlaceVigas.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LbEnlaceVigas.Location = New System.Drawing.Point(8, 214)
        Me.LbEnlaceVigas.Name = Resources.StringTable.GetString(10306)
        Me.LbEnlaceVigas.Size = New System.Drawing.Size(224, 42)
        Me.LbEnlaceVigas.TabIndex = 2
        Me.LbEnlaceVigas.Text = Resources.StringTable.GetString(10340)
        Me.LbEnlaceVigas.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LbEnlaceVigas.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.LbEnlaceVigas.UseVisualStyleBackColor = True
        'LbEnlaceSolera
        Me.LbEnlaceSolera._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Flecha9
        Me.LbEnlaceSolera._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Texto
        Me.LbEnlaceSolera.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.LbEnlaceSolera.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LbEnlaceSolera.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGray
        Me.LbEnlaceSolera.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LbEnlaceSolera.Font = New System.Drawing.Font(Resources.StringTable.GetString(10456), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbEnlaceSolera.Image = CType(resourceManager.GetObject(Resources.StringTable.GetString(10470)), System.Drawing.Image)
        Me.LbEnlaceSolera.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LbEnlaceSolera.Location = New System.Drawing.Point(8, 166)
        Me.LbEnlaceSolera.Name = Resources.StringTable.GetString(10516)
        Me.LbEnlaceSolera.Size = New System.Drawing.Size(224, 41)
        Me.LbEnlaceSolera.TabIndex = 1
        Me.LbEnlaceSolera.Text = Resources.StringTable.GetString(10550)
        Me.LbEnlaceSolera.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LbEnlaceSolera.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.LbEnlaceSolera.UseVisualStyleBackColor = True
        'SelColor1
        Me.SelColor1._ARK_FormaControl = EvteTro.LabelMensaje.Forma.flecha3
        Me.SelColor1._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Texto
        Me.SelColor1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.SelColor1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SelColor1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGray
        Me.SelColor1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SelColor1.Font = New System.Drawing.Font(Resources.StringTable.GetString(10676), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelColor1.Image = CType(resourceManager.GetObject(Resources.StringTable.GetString(10690)), System.Drawing.Image)
        Me.SelColor1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.SelColor1.Location = New System.Drawing.Point(8, 6)
        Me.SelColor1.Name = Resources.StringTable.GetString(10744)
        Me.SelColor1.Size = New System.Drawing.Size(224, 153)
        Me.SelColor1.TabIndex = 0
        Me.SelColor1.Text = Resources.StringTable.GetString(10786)
        Me.SelColor1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.SelColor1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.SelColor1.UseVisualStyleBackColor = True
        'LbB42Usuario
        Me.LbB42Usuario.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LbB42Usuario.AutoSize = True
        Me.LbB42Usuario.Location = New System.Drawing.Point(4, 361)
        Me.LbB42Usuario.Name = Resources.StringTable.GetString(11048)
        Me.LbB42Usuario.Size = New System.Drawing.Size(35, 13)
        Me.LbB42Usuario.TabIndex = 4
        Me.LbB42Usuario.Text = Resources.StringTable.GetString(11064)
        'LblT4Usuario
        Me.LblT4Usuario.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LblT4Usuario.AutoSize = True
        Me.LblT4Usuario.Location = New System.Drawing.Point(2, 9)
        Me.LblT4Usuario.Name = Resources.StringTable.GetString(11078)
        Me.LblT4Usuario.Size = New System.Drawing.Size(34, 13)
        Me.LblT4Usuario.TabIndex = 5
        Me.LblT4Usuario.Text = Resources.StringTable.GetString(11094)
        'cbDir
        Me.cbDir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbDir.FormattingEnabled = True
        Me.cbDir.Location = New System.Drawing.Point(42, 359)
        Me.cbDir.Name = Resources.StringTable.GetString(11110)
        Me.cbDir.Size = New System.Drawing.Size(116, 21)
        Me.cbDir.Sorted = True
        Me.cbDir.TabIndex = 8
        'PnlTema
        Me.PnlTema.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PnlTema.Controls.Add(Me.LblT4Usuario)
        Me.PnlTema.Controls.Add(Me.L1Color1)
        Me.PnlTema.Location = New System.Drawing.Point(164, 353)
        Me.PnlTema.Name = Resources.StringTable.GetString(11122)
        Me.PnlTema.Size = New System.Drawing.Size(95, 30)
        Me.PnlTema.TabIndex = 9
        'L1Color1
        Me.L1Color1._ARK_NoMostrarSeleccion = True
        Me.L1Color1._ARK_Valor = Resources.StringTable.GetString(11146)
        Me.L1Color1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.L1Color1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L1Color1.Location = New System.Drawing.Point(40, 5)
        Me.L1Color1.Name = Resources.StringTable.GetString(11152)
        Me.L1Color1.Size = New System.Drawing.Size(47, 21)
        Me.L1Color1.TabIndex = 6
        'PnlDim5
        Me.PnlDim5._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Boton
        Me.PnlDim5._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Imagen
        Me.PnlDim5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PnlDim5.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PnlDim5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PnlDim5.FlatAppearance.BorderSize = 0
        Me.PnlDim5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.PnlDim5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PnlDim5.Font = New System.Drawing.Font(Resources.StringTable.GetString(11166), 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlDim5.Image = CType(resourceManager.GetObject(Resources.StringTable.GetString(11180)), System.Drawing.Image)
        Me.PnlDim5.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.PnlDim5.Location = New System.Drawing.Point(3, 385)
        Me.PnlDim5.Name = Resources.StringTable.GetString(11222)
        Me.PnlDim5.Size = New System.Drawing.Size(252, 22)
        Me.PnlDim5.TabIndex = 7
        Me.PnlDim5.Text = Resources.StringTable.GetString(11252)
        Me.PnlDim5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PnlDim5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.PnlDim5.UseVisualStyleBackColor = True
        'AlmacenReves
        Me.AlmacenReves._ARK_Almacen = Resources.StringTable.GetString(11324)
        Me.AlmacenReves._ARK_AlmacenGeneral = Nothing
        Me.AlmacenReves._ARK_Automatico = True
        Me.AlmacenReves._ARK_BotonBorrar = True
        Me.AlmacenReves._ARK_BotonBorrarGeneral = False
        Me.AlmacenReves._ARK_BotonExportar = False
        Me.AlmacenReves._ARK_BotonGuardar = True
        Me.AlmacenReves._ARK_BotonImportar = False
        Me.AlmacenReves._ARK_BotonResetear = True
        Me.AlmacenReves._ARK_DirRegistro = Resources.StringTable.GetString(11358)
        Me.AlmacenReves._ARK_DirRegistroGeneral = Resources.StringTable.GetString(11380)
        Me.AlmacenReves._ARK_GuardarAutomatico = True
        Me.AlmacenReves._ARK_MensajeActualizar = False
        Me.AlmacenReves._ARK_Titular = Resources.StringTable.GetString(11402)
        Me.AlmacenReves.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AlmacenReves.AutoSize = True
        Me.AlmacenReves.Location = New System.Drawing.Point(2, 0)
        Me.AlmacenReves.Margin = New System.Windows.Forms.Padding(2)
        Me.AlmacenReves.Name = Resources.StringTable.GetString(11426)
        Me.AlmacenReves.Size = New System.Drawing.Size(258, 30)
        Me.AlmacenReves.TabIndex = 3
        'Tramas
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.Controls.Add(Me.PnlTema)
        Me.Controls.Add(Me.cbDir)
        Me.Controls.Add(Me.PnlDim5)
        Me.Controls.Add(Me.LbB42Usuario)
        Me.Controls.Add(Me.AlmacenReves)
        Me.Controls.Add(Me.TabControl1)
        Me.MinimumSize = New System.Drawing.Size(263, 408)
        Me.Name = Resources.StringTable.GetString(11456)
        Me.Size = New System.Drawing.Size(263, 414)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.PicBoxSeccion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlOpciones.ResumeLayout(False)
        Me.PnlOpciones.PerformLayout()
        CType(Me.btSelBlock, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pctb2rr.ResumeLayout(False)
        Me.Pctb2rr.PerformLayout()
        CType(Me.seleccionBlock, System.ComponentModel.ISupportInitialize).EndInit()
        Me.clrPnl.ResumeLayout(False)
        Me.clrPnl.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.PnlTema.ResumeLayout(False)
        Me.PnlTema.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
