' Loads Pruebas.xml from the working directory into a DataSet with an inferred schema and prints
' each table's name, columns, row count and values to the console. XML_Escribir writes the content
' of the same shared document to Pruebas2.xml, so it only has loaded data once XML_Leer has run.
Imports System.Xml

Public Class XML


    Dim Myxml As New System.Xml.XmlDataDocument

    Public Function XML_Leer()

        Using reader As New System.IO.StreamReader("Pruebas.xml")
            Myxml.DataSet.ReadXml(reader, XmlReadMode.InferSchema)
        End Using

        Dim table As DataTable
        Dim col As DataColumn
        Dim row As DataRow
        Dim item

        For Each table In Myxml.DataSet.Tables
            Console.WriteLine("Table: " & table.TableName.ToString())
            Console.WriteLine("=======================================")
            Console.WriteLine("Columns:")
            For Each col In table.Columns
                Console.Write(vbTab & col.ColumnName.ToString())
            Next
            Console.WriteLine()
            Console.WriteLine("Rows: " & table.Rows.Count.ToString())
            Console.WriteLine("=======================================")
            For Each row In table.Rows
                ' Each value is preceded by a tab, giving one tab-separated console line per row.
                For Each item In row.ItemArray
                    Console.Write(vbTab & item.ToString())
                Next
                Console.WriteLine()
            Next
            Console.WriteLine()
        Next

        Return (True)
    End Function
    Function XML_Escribir()
        Dim output As New System.IO.StreamWriter("Pruebas2.xml")
        Dim writer As XmlWriter = XmlWriter.Create(output)
        Myxml.WriteContentTo(writer)
        writer.Close()
        output.Close()
        Return (True)
    End Function

End Class
