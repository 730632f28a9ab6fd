Imports LORVAVEX.EVRERA.Data

Public Class GeneralTablesTests

    <Fact>
    Public Sub TypedRows_KeepDefaultsAndConstraintsThroughXmlAndClone()
        Dim Tablas As New GeneralTables
        Dim Progreso = Tablas.ProgressTable.NewProgressTableRow()
        ' A fresh ProgressTable row already holds its defaults: Maximum 100, Minimum 0, Value 0
        ' and an empty Message, so joining them with spaces gives "100 0 0 " with a trailing
        ' space.
        Assert.Equal("100 0 0 ", String.Join(" ", Progreso.Maximum, Progreso.Minimum, Progreso.Value, Progreso.Message))
        Tablas.ProgressTable.AddProgressTableRow(Progreso)
        Tablas.DatabaseSchema.AddDatabaseSchemaRow("ID", "INT", Nothing, False, True, "", True)
        Tablas.StepProgressTable.AddStepProgressTableRow(1, "Paso", "Listo", True)
        ' This second row differs from the first in every argument except "ID", so the
        ' ConstraintException shows that the first column must be unique.
        Assert.Throws(Of ConstraintException)(Sub() Tablas.DatabaseSchema.AddDatabaseSchemaRow("ID", "VARCHAR", "", True, False, "", False))
        ' A row left with no values set breaks at least one column that does not allow null.
        Assert.Throws(Of NoNullAllowedException)(Sub() Tablas.FieldDescriptionTable.AddFieldDescriptionTableRow(Tablas.FieldDescriptionTable.NewFieldDescriptionTableRow()))

        Dim Xml As New IO.StringWriter
        ' The schema is written alongside the data, so the reader in the next lines rebuilds the
        ' defaults and constraints as well as the rows.
        Tablas.WriteXml(Xml, XmlWriteMode.WriteSchema)
        Dim Leidas As New GeneralTables
        Leidas.ReadXml(New IO.StringReader(Xml.ToString))
        Assert.Equal(100, Leidas.ProgressTable(0).Maximum)
        ' A Nothing default value comes back as null after the XML round trip.
        Assert.True(Leidas.DatabaseSchema(0).IsDefaultValueNull)
        Assert.Equal("Listo", Leidas.StepProgressTable(0).StepMessage)
        ' Step 1 was already read in, so adding it again breaks the key that came back with the
        ' schema.
        Assert.Throws(Of ConstraintException)(Sub() Leidas.StepProgressTable.AddStepProgressTableRow(1, "", "", False))

        ' Clone copies the structure and not the rows, so the copy starts empty but still applies
        ' the defaults (Nuevo) and the uniqueness rules.
        Dim Copia = CType(Tablas.Clone(), GeneralTables)
        Assert.Empty(Copia.DatabaseSchema)
        Assert.True(Copia.DatabaseSchema.AddDatabaseSchemaRow("X", "INT", "", False, False, "", True).Nuevo)
        Assert.Throws(Of ConstraintException)(Sub() Copia.DatabaseSchema.AddDatabaseSchemaRow("X", "INT", "", False, False, "", True))
    End Sub

End Class
