' Sets one property to one fixed value on a whole group of ten numbered text boxes per method: the
' English boxes txtEng1 to txtEng10, the German boxes txtDeu1 to txtDeu10, or the txtWortart
' boxes. The methods come in opposite pairs for ReadOnly, TabStop and BackColor. Each assigns its
' value unconditionally and reads no state, so repeating a call changes nothing. When two calls
' set the same property, the later call wins. Adding an eleventh row means adding it to every
' method, since the boxes are named one by one.
Partial Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This changes only editability. A read-only box can still be focused and its text selected,
    ''' so fully locking the column also needs txtEnglisch_TabStop_false.
    ''' </summary>
    Public Sub txtEnglisch_ReadOnly_true()
        txtEng1.ReadOnly = True
        txtEng2.ReadOnly = True
        txtEng3.ReadOnly = True
        txtEng4.ReadOnly = True
        txtEng5.ReadOnly = True
        txtEng6.ReadOnly = True
        txtEng7.ReadOnly = True
        txtEng8.ReadOnly = True
        txtEng9.ReadOnly = True
        txtEng10.ReadOnly = True
    End Sub

    ''' <summary>
    ''' This is the German counterpart of txtEnglisch_ReadOnly_true. It leaves the English column
    ''' untouched, so either column can be locked on its own.
    ''' </summary>
    Public Sub txtDeutsch_ReadOnly_true()
        txtDeu1.ReadOnly = True
        txtDeu2.ReadOnly = True
        txtDeu3.ReadOnly = True
        txtDeu4.ReadOnly = True
        txtDeu5.ReadOnly = True
        txtDeu6.ReadOnly = True
        txtDeu7.ReadOnly = True
        txtDeu8.ReadOnly = True
        txtDeu9.ReadOnly = True
        txtDeu10.ReadOnly = True
    End Sub

    ''' <summary>
    ''' This undoes txtEnglisch_ReadOnly_true. It does not restore TabStop or colour, which are
    ''' reset by their own methods.
    ''' </summary>
    Public Sub txtEnglisch_ReadOnly_false()
        txtEng1.ReadOnly = False
        txtEng2.ReadOnly = False
        txtEng3.ReadOnly = False
        txtEng4.ReadOnly = False
        txtEng5.ReadOnly = False
        txtEng6.ReadOnly = False
        txtEng7.ReadOnly = False
        txtEng8.ReadOnly = False
        txtEng9.ReadOnly = False
        txtEng10.ReadOnly = False
    End Sub

    ''' <summary>
    ''' This undoes txtDeutsch_ReadOnly_true for all ten German boxes.
    ''' </summary>
    Public Sub txtDeutsch_ReadOnly_false()
        txtDeu1.ReadOnly = False
        txtDeu2.ReadOnly = False
        txtDeu3.ReadOnly = False
        txtDeu4.ReadOnly = False
        txtDeu5.ReadOnly = False
        txtDeu6.ReadOnly = False
        txtDeu7.ReadOnly = False
        txtDeu8.ReadOnly = False
        txtDeu9.ReadOnly = False
        txtDeu10.ReadOnly = False
    End Sub

    ''' <summary>
    ''' This puts the English boxes back into the Tab order. Their order within that cycle comes
    ''' from each box's TabIndex, which this does not touch.
    ''' </summary>
    Public Sub txtEnglisch_TabStop_true()
        txtEng1.TabStop = True
        txtEng2.TabStop = True
        txtEng3.TabStop = True
        txtEng4.TabStop = True
        txtEng5.TabStop = True
        txtEng6.TabStop = True
        txtEng7.TabStop = True
        txtEng8.TabStop = True
        txtEng9.TabStop = True
        txtEng10.TabStop = True
    End Sub

    ''' <summary>
    ''' This restores Tab navigation for the German column only.
    ''' </summary>
    Public Sub txtDeutsch_TabStop_true()
        txtDeu1.TabStop = True
        txtDeu2.TabStop = True
        txtDeu3.TabStop = True
        txtDeu4.TabStop = True
        txtDeu5.TabStop = True
        txtDeu6.TabStop = True
        txtDeu7.TabStop = True
        txtDeu8.TabStop = True
        txtDeu9.TabStop = True
        txtDeu10.TabStop = True
    End Sub

    ''' <summary>
    ''' After this call, Tab skips the English boxes, but a mouse click can still focus them.
    ''' Readonly is not implied.
    ''' </summary>
    Public Sub txtEnglisch_TabStop_false()
        txtEng1.TabStop = False
        txtEng2.TabStop = False
        txtEng3.TabStop = False
        txtEng4.TabStop = False
        txtEng5.TabStop = False
        txtEng6.TabStop = False
        txtEng7.TabStop = False
        txtEng8.TabStop = False
        txtEng9.TabStop = False
        txtEng10.TabStop = False
    End Sub

    ''' <summary>
    ''' This removes the German boxes from Tab navigation and is independent of their ReadOnly
    ''' state.
    ''' </summary>
    Public Sub txtDeutsch_TabStop_false()
        txtDeu1.TabStop = False
        txtDeu2.TabStop = False
        txtDeu3.TabStop = False
        txtDeu4.TabStop = False
        txtDeu5.TabStop = False
        txtDeu6.TabStop = False
        txtDeu7.TabStop = False
        txtDeu8.TabStop = False
        txtDeu9.TabStop = False
        txtDeu10.TabStop = False
    End Sub

    ''' <summary>
    ''' This resets the English column from the red or Control colour. Because the colour is
    ''' assigned explicitly, it stays in effect when ReadOnly changes later.
    ''' </summary>
    Public Sub txtEnglisch_BackColor_Window()
        txtEng1.BackColor = SystemColors.Window
        txtEng2.BackColor = SystemColors.Window
        txtEng3.BackColor = SystemColors.Window
        txtEng4.BackColor = SystemColors.Window
        txtEng5.BackColor = SystemColors.Window
        txtEng6.BackColor = SystemColors.Window
        txtEng7.BackColor = SystemColors.Window
        txtEng8.BackColor = SystemColors.Window
        txtEng9.BackColor = SystemColors.Window
        txtEng10.BackColor = SystemColors.Window
    End Sub

    ''' <summary>
    ''' All ten boxes turn red together, whatever their contents. No box is singled out. For
    ''' example, calling txtEnglisch_BackColor_Window afterwards returns all ten to the window
    ''' colour.
    ''' </summary>
    Public Sub txtEnglisch_BackColor_Red()
        txtEng1.BackColor = Color.Red
        txtEng2.BackColor = Color.Red
        txtEng3.BackColor = Color.Red
        txtEng4.BackColor = Color.Red
        txtEng5.BackColor = Color.Red
        txtEng6.BackColor = Color.Red
        txtEng7.BackColor = Color.Red
        txtEng8.BackColor = Color.Red
        txtEng9.BackColor = Color.Red
        txtEng10.BackColor = Color.Red
    End Sub

    ''' <summary>
    ''' This resets the German column's colour. Calling it after txtDeutsch_BackColor_Red or
    ''' txtDeutsch_BackColor_Control leaves the window colour.
    ''' </summary>
    Public Sub txtDeutsch_BackColor_Window()
        txtDeu1.BackColor = SystemColors.Window
        txtDeu2.BackColor = SystemColors.Window
        txtDeu3.BackColor = SystemColors.Window
        txtDeu4.BackColor = SystemColors.Window
        txtDeu5.BackColor = SystemColors.Window
        txtDeu6.BackColor = SystemColors.Window
        txtDeu7.BackColor = SystemColors.Window
        txtDeu8.BackColor = SystemColors.Window
        txtDeu9.BackColor = SystemColors.Window
        txtDeu10.BackColor = SystemColors.Window
    End Sub

    ''' <summary>
    ''' This colours every German box red at once and is undone only by a later colour call on the
    ''' same column.
    ''' </summary>
    Public Sub txtDeutsch_BackColor_Red()
        txtDeu1.BackColor = Color.Red
        txtDeu2.BackColor = Color.Red
        txtDeu3.BackColor = Color.Red
        txtDeu4.BackColor = Color.Red
        txtDeu5.BackColor = Color.Red
        txtDeu6.BackColor = Color.Red
        txtDeu7.BackColor = Color.Red
        txtDeu8.BackColor = Color.Red
        txtDeu9.BackColor = Color.Red
        txtDeu10.BackColor = Color.Red
    End Sub

    ''' <summary>
    ''' This gives the English boxes the control background colour. Editability is not changed, so
    ''' they stay editable unless txtEnglisch_ReadOnly_true is also called.
    ''' </summary>
    Public Sub txtEnglisch_BackColor_Control()
        txtEng1.BackColor = SystemColors.Control
        txtEng2.BackColor = SystemColors.Control
        txtEng3.BackColor = SystemColors.Control
        txtEng4.BackColor = SystemColors.Control
        txtEng5.BackColor = SystemColors.Control
        txtEng6.BackColor = SystemColors.Control
        txtEng7.BackColor = SystemColors.Control
        txtEng8.BackColor = SystemColors.Control
        txtEng9.BackColor = SystemColors.Control
        txtEng10.BackColor = SystemColors.Control
    End Sub

    ''' <summary>
    ''' This gives the German column the control colour, which is overwritten by any later German
    ''' colour call.
    ''' </summary>
    Public Sub txtDeutsch_BackColor_Control()
        txtDeu1.BackColor = SystemColors.Control
        txtDeu2.BackColor = SystemColors.Control
        txtDeu3.BackColor = SystemColors.Control
        txtDeu4.BackColor = SystemColors.Control
        txtDeu5.BackColor = SystemColors.Control
        txtDeu6.BackColor = SystemColors.Control
        txtDeu7.BackColor = SystemColors.Control
        txtDeu8.BackColor = SystemColors.Control
        txtDeu9.BackColor = SystemColors.Control
        txtDeu10.BackColor = SystemColors.Control
    End Sub

    ''' <summary>
    ''' This is the only method here that touches the txtWortart boxes. Nothing here sets them back
    ''' to another colour.
    ''' </summary>
    Public Sub txtWortart_BackColor_Control()
        txtWortart1.BackColor = SystemColors.Control
        txtWortart2.BackColor = SystemColors.Control
        txtWortart3.BackColor = SystemColors.Control
        txtWortart4.BackColor = SystemColors.Control
        txtWortart5.BackColor = SystemColors.Control
        txtWortart6.BackColor = SystemColors.Control
        txtWortart7.BackColor = SystemColors.Control
        txtWortart8.BackColor = SystemColors.Control
        txtWortart9.BackColor = SystemColors.Control
        txtWortart10.BackColor = SystemColors.Control
    End Sub

End Class
