/*
 * Stores parts, products and the links between them in a SQLite file named appdata.db, and reads
 * them back as bindable lists. Each method opens its own connection inside a using block, so no
 * connection or transaction is shared between calls. InitializeDatabase creates the three tables
 * if they are missing, and it has to run before any other method reads or writes them. Parts of
 * both kinds share one table with a Type text column, and the readers rebuild an Inhouse or
 * Outsourced object by comparing that text to fixed strings. Several of the write methods report
 * their outcome through message boxes or console output instead of a return value.
 */
using System;
using System.Data.SQLite;
using System.Linq;
using System.Windows.Forms;
using System.ComponentModel;
using System.Resources;

namespace InventorySystem
{
    public class DBManagement
    {
        /// <summary>
        /// Deletes every link row that matches this product and part pair. AssociatedParts has no
        /// key or uniqueness constraint, so duplicate links for the same pair are all removed by
        /// one call. A missing pair shows a warning and does not throw.
        /// </summary>
        public void RemoveAssociatedPart(int productID, int partID) // Method for deleting an associated part
        {
            // The relative file name is resolved against the process's current directory, so the
            // database file used depends on where the application is started. By default SQLite
            // creates an empty file if none exists there.
            using (var conn = new SQLiteConnection("Data Source=appdata.db;Version=3;"))
            {
                conn.Open();
                using (var cmd = new SQLiteCommand(
                    @"
        DELETE FROM AssociatedParts
        WHERE ProductID = @ProductID AND PartID = @PartID", conn))
                {
                    cmd.Parameters.AddWithValue("@ProductID", productID);
                    cmd.Parameters.AddWithValue("@PartID", partID);
                    // ExecuteNonQuery returns the number of deleted rows. Zero means no link with
                    // this pair existed.
                    int rowsAffected = cmd.ExecuteNonQuery();
                    if (rowsAffected > 0)
                    {
                        MessageBox.Show("Associated part removed successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information);
                    }
                    else
                    {
                        MessageBox.Show("No matching record found. Part not removed.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                    }
                }
            }
        }
        /// <summary>
        /// Adds one link row and reports nothing. It makes no duplicate check, so calling it twice
        /// with the same pair stores two identical rows.
        /// </summary>
        public void InsertAssociatedPart(int productID, int partID) // Method for adding a single associated part
        {
            using (var conn = new SQLiteConnection("Data Source=appdata.db;Version=3;"))
            {
                conn.Open();

                // The FOREIGN KEY clauses are enforced only when foreign key support is switched
                // on for the connection, and this connection string does not switch it on. Ids
                // that have no matching Products or Parts row are therefore accepted here.
                using (var cmd = new SQLiteCommand(
                    @"
                INSERT INTO AssociatedParts (ProductID, PartID)
                VALUES (@ProductID, @PartID)", conn))
                {
                    cmd.Parameters.AddWithValue("@ProductID", productID);
                    cmd.Parameters.AddWithValue("@PartID", partID);
                    cmd.ExecuteNonQuery();
                }
            }
        }

        /// <summary>
        /// Because every statement uses IF NOT EXISTS, it is harmless to run this at each start-up:
        /// existing tables and their data are left alone. For the same reason, changing a column
        /// list here does not alter a database file that already exists.
        /// </summary>
        public void InitializeDatabase() // Method for creating the tables in the db
        {
            using (var conn = new SQLiteConnection("Data Source=appdata.db;Version=3;"))
            {
                conn.Open();

                // Both kinds of part live in this one table. MachineID and CompanyName are NOT
                // NULL, so every insert and update has to supply both, and the writers below
                // substitute 0 or "DEFAULT" for the field that does not apply.
                using (var cmd = new SQLiteCommand(
                    @"
            CREATE TABLE IF NOT EXISTS Parts (
                PartID INTEGER PRIMARY KEY AUTOINCREMENT,
                Name TEXT NOT NULL,
                Price REAL NOT NULL,
                InStock INTEGER NOT NULL,
                Min INTEGER NOT NULL,
                Max INTEGER NOT NULL,
                MachineID INTEGER NOT NULL,
                CompanyName TEXT NOT NULL,
                Type TEXT NOT NULL
            )", conn))
                {
                    cmd.ExecuteNonQuery();
                }


                // AUTOINCREMENT makes SQLite keep the highest id ever issued in sqlite_sequence,
                // which GetNextProductID reads. The Parts table works the same way for
                // GetNextPartID.
                using (var cmd = new SQLiteCommand(
                    @"
            CREATE TABLE IF NOT EXISTS Products (
                ProductID INTEGER PRIMARY KEY AUTOINCREMENT,
                Name TEXT NOT NULL,
                Price REAL NOT NULL,
                InStock INTEGER NOT NULL,
                Min INTEGER NOT NULL,
                Max INTEGER NOT NULL
            )", conn))
                {
                    cmd.ExecuteNonQuery();
                }


                // This link table has no primary key, so one product and part pair can be stored
                // more than once.
                using (var cmd = new SQLiteCommand(
                    @"
            CREATE TABLE IF NOT EXISTS AssociatedParts (
                ProductID INTEGER NOT NULL,
                PartID INTEGER NOT NULL,
                FOREIGN KEY (ProductID) REFERENCES Products(ProductID),
                FOREIGN KEY (PartID) REFERENCES Parts(PartID)
            )", conn))
                {
                    cmd.ExecuteNonQuery();
                }
            }
        }

        /// <summary>
        /// The database assigns PartID itself through AUTOINCREMENT, so the new id is not returned
        /// to the caller. Values that do not apply to the part's kind are filled with placeholders
        /// so the NOT NULL columns are satisfied.
        /// </summary>
        public void InsertPart(string name, decimal price, int inStock, int min, int max, int? machineID, string companyName, InventoryType type) // Methods for db => Part
        {
            using (var conn = new SQLiteConnection("Data Source=appdata.db;Version=3;"))
            {
                conn.Open();

                using (var cmd = new SQLiteCommand(
                    @"INSERT INTO Parts (Name, Price, InStock, Min, Max, MachineID, CompanyName, Type) VALUES (@Name, @Price, @InStock, @Min, @Max, @MachineID, @CompanyName, @Type)", conn))
                {
                    cmd.Parameters.AddWithValue("@PartID", GetNextPartID());
                    cmd.Parameters.AddWithValue("@Name", name);
                    cmd.Parameters.AddWithValue("@Price", price);
                    cmd.Parameters.AddWithValue("@InStock", inStock);
                    cmd.Parameters.AddWithValue("@Min", min);
                    cmd.Parameters.AddWithValue("@Max", max);
                    // A null machine id is stored as 0, because the MachineID column does not
                    // accept NULL.
                    if (machineID != null)
                    {
                        cmd.Parameters.AddWithValue("@MachineID", machineID);
                    }
                    else
                    {
                        cmd.Parameters.AddWithValue("@MachineID", 0);
                    }
                    // Null and empty company names are both stored as the text "DEFAULT".
                    if (string.IsNullOrEmpty(companyName))
                    {
                        cmd.Parameters.AddWithValue("@CompanyName", "DEFAULT");
                    }
                    else
                    {
                        cmd.Parameters.AddWithValue("@CompanyName", companyName);
                    }
                    // Stores the enum member's name as text. LoadParts, GetPartById, SearchParts
                    // and GetAssociatedParts rebuild an object only when this text is exactly
                    // "Inhouse" or "Outsource".
                    cmd.Parameters.AddWithValue("@Type", type.ToString());
                    cmd.ExecuteNonQuery();
                }
            }
        }

        /// <summary>
        /// Both branches run the same UPDATE statement. They differ only in how MachineID and
        /// CompanyName are filled, so the row always keeps one real value and one placeholder. For
        /// example, a non-Inhouse type with an empty company name and machine id 7 stores MachineID
        /// 7 and CompanyName "DEFAULT". The result is shown to the user, and nothing is returned.
        /// </summary>
        public void UpdatePart(int partId, string name, decimal price, int inStock, int min, int max, int? machineId, string companyName, InventoryType type) // This section is for updating Outsourced and Inhouse
        {
            string connectionString = "Data Source=appdata.db;Version=3;";

            if (type == InventoryType.Inhouse)
            {
                using (var connection = new SQLiteConnection(connectionString))
                {
                    connection.Open();
                    using (var updateCmd = new SQLiteCommand(
                         @"
        UPDATE Parts
        SET Name = @Name, Price = @Price, InStock = @InStock, Min = @Min, Max = @Max, 
            MachineID = @MachineID, CompanyName = @CompanyName, Type = @Type
        WHERE PartID = @PartID", connection))
                    {

                        updateCmd.Parameters.AddWithValue("@PartID", partId);
                        updateCmd.Parameters.AddWithValue("@Name", name);
                        updateCmd.Parameters.AddWithValue("@Price", price);
                        updateCmd.Parameters.AddWithValue("@InStock", inStock);
                        updateCmd.Parameters.AddWithValue("@Min", min);
                        updateCmd.Parameters.AddWithValue("@Max", max);
                        // For Inhouse parts the companyName argument is ignored and the column is
                        // always reset to "DEFAULT". A null machine id becomes 0.
                        if (machineId != null)
                        {
                            updateCmd.Parameters.AddWithValue("@MachineID", machineId);
                            updateCmd.Parameters.AddWithValue("@CompanyName", "DEFAULT");
                        }
                        else
                        {
                            updateCmd.Parameters.AddWithValue("@MachineID", 0);
                            updateCmd.Parameters.AddWithValue("@CompanyName", "DEFAULT");
                        }
                        updateCmd.Parameters.AddWithValue("@Type", type.ToString());
                        // Zero affected rows means no row has this PartID. No row is inserted in
                        // that case.
                        int rowsAffected = updateCmd.ExecuteNonQuery();
                        if (rowsAffected > 0)
                        { 
                              MessageBox.Show("Part updated successfully.");
                            return;
                        }
                        else
                        {
                            // The message shows the numeric id that was passed in, for example "No
                            // part found with the given 42.".
                            MessageBox.Show($"No part found with the given {partId}.");
                            return;
                        }
                    }
                }
            }
            else
            {
                using (var connection = new SQLiteConnection(connectionString))
                {
                    connection.Open();
                    using (var updateCmd = new SQLiteCommand(
                            @"
        UPDATE Parts
        SET Name = @Name, Price = @Price, InStock = @InStock, Min = @Min, Max = @Max, 
            MachineID = @MachineID, CompanyName = @CompanyName, Type = @Type
        WHERE PartID = @PartID", connection))
                    {

                        updateCmd.Parameters.AddWithValue("@PartID", partId);
                        updateCmd.Parameters.AddWithValue("@Name", name);
                        updateCmd.Parameters.AddWithValue("@Price", price);
                        updateCmd.Parameters.AddWithValue("@InStock", inStock);
                        updateCmd.Parameters.AddWithValue("@Min", min);
                        updateCmd.Parameters.AddWithValue("@Max", max);
                        // A non-empty company name wins, and MachineID is then forced to 0 even if
                        // a machine id was passed.
                        if (!string.IsNullOrEmpty(companyName))
                        {
                            updateCmd.Parameters.AddWithValue("@CompanyName", companyName);
                            updateCmd.Parameters.AddWithValue("@MachineID", 0);
                        }
                        else
                        {
                            // With no company name, the placeholder "DEFAULT" is stored and the
                            // machine id argument, or 0 when it is null, fills MachineID.
                            updateCmd.Parameters.AddWithValue("@CompanyName", "DEFAULT");
                            if (machineId != null)
                            {
                                updateCmd.Parameters.AddWithValue("@MachineID", machineId);
                            }
                            else
                            {
                                updateCmd.Parameters.AddWithValue("@MachineID", 0);
                            }

                        }
                        updateCmd.Parameters.AddWithValue("@Type", type.ToString());
                        int rowsAffected = updateCmd.ExecuteNonQuery();
                        if (rowsAffected > 0)
                        {
                            MessageBox.Show("Part updated successfully.");
                            return;
                        }
                        else
                        {
                            MessageBox.Show($"No part found with the given {partId}.");
                            return;
                        }
                    }
                }
            }
            
        }

        /// <summary>
        /// The link check and the delete each open their own connection, so two connections are
        /// used one after the other.
        /// </summary>
        public void DeletePart(int partId) // Delete a part
        {
            // First, check if the part is associated with any products
            if (IsPartAssociatedWithProduct(partId))
            {
                // Show a message indicating that the part cannot be deleted
                MessageBox.Show("This part is associated with a product and cannot be deleted.", "Delete Error", MessageBoxButtons.OK, MessageBoxIcon.Error);
                return;
            }

            // Proceed with deletion if the part is not associated with any products
            using (var conn = new SQLiteConnection("Data Source=appdata.db;Version=3;"))
            {
                conn.Open();
                using (var cmd = new SQLiteCommand(
                    @"DELETE FROM Parts WHERE PartID = @PartID", conn))
                {
                    cmd.Parameters.AddWithValue("@PartID", partId);
                    // Zero affected rows means no part had this id. The user is told so, and no
                    // exception is raised.
                    int rowsAffected = cmd.ExecuteNonQuery();

                    if (rowsAffected > 0)
                    {
                        MessageBox.Show("Part deleted successfully.");
                    }
                    else
                    {
                        MessageBox.Show("No part found with the given ID.");
                    }
                }
            }
        }

        /// <summary>
        /// Counts the link rows that refer to the part. A link from any single product is enough to
        /// make DeletePart refuse the deletion.
        /// </summary>
        private bool IsPartAssociatedWithProduct(int partId) //  Check if an associated part can be deleted
        {
            using (var conn = new SQLiteConnection("Data Source=appdata.db;Version=3;"))
            {
                conn.Open();
                using (var cmd = new SQLiteCommand(
                    @"SELECT COUNT(*) FROM AssociatedParts WHERE PartID = @PartID", conn))
                {
                    cmd.Parameters.AddWithValue("@PartID", partId);
                    // SQLite returns COUNT(*) as a 64-bit integer, which Convert.ToInt32 narrows
                    // for the comparison.
                    int count = Convert.ToInt32(cmd.ExecuteScalar());
                    return count > 0;
                }
            }
        }

        /// <summary>
        /// Reads every row of Parts and turns each into an Inhouse or Outsourced object based on
        /// the Type text. A row whose Type matches neither string leaves part null and is skipped
        /// silently. The method returns a new list on every call, and an empty list when the table
        /// has no rows.
        /// </summary>
        public BindingList<Part> LoadParts()
        {
            BindingList<Part> parts = new BindingList<Part>();
            using (var conn = new SQLiteConnection("Data Source=appdata.db;Version=3;"))
            {
                conn.Open();
                using (var cmd = new SQLiteCommand("SELECT * FROM Parts", conn))
                {
                    using (var reader = cmd.ExecuteReader())
                    {
                        while (reader.Read())
                        {
                            // Determine the type of part
                            string partType = reader["Type"].ToString();
                            InventoryType inventoryType;

                            // Try to parse the string into the enum value
                            Enum.TryParse(partType, out inventoryType);
                            Part part = null;

                            if (partType == "Inhouse")
                            {
                                part = new Inhouse()
                                {
                                    MachineId = Convert.ToInt32(reader["MachineID"])

                                };
                                part.MachineId = Convert.ToInt32(reader["MachineID"]);
                                // Inhouse objects always get CompanyName "DEFAULT", whatever text
                                // the row holds.
                                part.CompanyName = "DEFAULT";

                            }
                            else if (partType == "Outsource")
                            {
                                part = new Outsourced()
                                {
                                    CompanyName = reader["CompanyName"].ToString()

                                };
                                part.CompanyName = reader["CompanyName"].ToString();
                                // Outsourced objects always get MachineId 0, whatever the row
                                // holds.
                                part.MachineId = 0;

                            }

                            if (part != null)
                            {
                                // Set common properties for Inhouse and Outsourced parts
                                part.PartID = Convert.ToInt32(reader["PartID"]);
                                part.PartName = reader["Name"].ToString();
                                // Price is stored as REAL, so the value comes back as a double and
                                // is converted to decimal here.
                                part.PartPrice = Convert.ToDecimal(reader["Price"]);
                                part.PartInStock = Convert.ToInt32(reader["InStock"]);
                                part.PartMin = Convert.ToInt32(reader["Min"]);
                                part.PartMax = Convert.ToInt32(reader["Max"]);
                                part.InventoryType = inventoryType;

                                parts.Add(part);
                            }
                        }
                    }
                }
            }
            return parts;
        }

        /// <summary>
        /// Uses the same type mapping as LoadParts, but it does not overwrite the field that does
        /// not apply to the part's kind. It returns null when no row has this id, and also when the
        /// row's Type is neither "Inhouse" nor "Outsource".
        /// </summary>
        public Part GetPartById(int partId)
        {
            using (var connection = new SQLiteConnection("Data Source=appdata.db;Version=3;"))
            {
                connection.Open();
                using (var command = new SQLiteCommand("SELECT * FROM Parts WHERE PartID = @PartID", connection))
                {
                    command.Parameters.AddWithValue("@PartID", partId);
                    using (var reader = command.ExecuteReader())
                    {
                        // PartID is the primary key, so at most one row can match and only that
                        // first row is read.
                        if (reader.Read())
                        {
                            string partType = reader["Type"].ToString();
                            InventoryType inventoryType;
                            Enum.TryParse(partType, out inventoryType);

                            Part part = null;

                            if (partType == "Inhouse")
                            {
                                part = new Inhouse()
                                {
                                    MachineId = Convert.ToInt32(reader["MachineID"])
                                };
                            }
                            else if (partType == "Outsource")
                            {
                                part = new Outsourced()
                                {
                                    CompanyName = reader["CompanyName"].ToString()
                                };
                            }

                            if (part != null)
                            {
                                part.PartID = Convert.ToInt32(reader["PartID"]);
                                part.PartName = reader["Name"].ToString();
                                part.PartPrice = Convert.ToDecimal(reader["Price"]);
                                part.PartInStock = Convert.ToInt32(reader["InStock"]);
                                part.PartMin = Convert.ToInt32(reader["Min"]);
                                part.PartMax = Convert.ToInt32(reader["Max"]);
                                part.InventoryType = inventoryType;

                                return part; // Return the part if found
                            }
                        }
                    }
                }
            }

            return null; // Return null if no part is found
        }

        /// <summary>
        /// Does a substring search over the name, price, stock, machine id, company name and type
        /// columns, and returns every row that matches any of them. SQLite compares numbers as
        /// their text form, so the term "5" matches a price of 15.5, a stock of 50 or a machine id
        /// of 5. A null or empty term becomes "%%", which matches every row, because Name is never
        /// NULL.
        /// </summary>
        public BindingList<Part> SearchParts(string searchTerm)
        {
            string connectionString = "Data Source=appdata.db;Version=3;";
            BindingList<Part> parts = new BindingList<Part>();

            using (var conn = new SQLiteConnection(connectionString))
            {
                conn.Open();
                using (var cmd = new SQLiteCommand(
                    @"
                    SELECT PartID, Name, Price, InStock, Min, Max, MachineID, CompanyName, Type
                    FROM Parts
                    WHERE Name LIKE @SearchTerm 
                       OR Price LIKE @SearchTerm 
                       OR InStock LIKE @SearchTerm 
                       OR MachineID LIKE @SearchTerm 
                       OR CompanyName LIKE @SearchTerm
                       OR Type LIKE @SearchTerm", conn))
                {

                    // Wrapping the term in % turns it into a "contains" match. Any % or _ that the
                    // user types also acts as a wildcard. SQLite's LIKE ignores case for ASCII
                    // letters by default.
                    cmd.Parameters.AddWithValue("@SearchTerm", $"%{searchTerm}%");

                    using (var reader = cmd.ExecuteReader())
                    {
                        while (reader.Read())
                        {
                            // Determine the type of part and create the corresponding object
                            string partType = reader["Type"].ToString();
                            InventoryType inventoryType;
                            Enum.TryParse(partType, out inventoryType);
                            Part part = null;

                            if (partType == "Inhouse")
                            {
                                part = new Inhouse();
                                ((Inhouse)part).MachineID = Convert.ToInt32(reader["MachineID"]);
                            }
                            else if (partType == "Outsource")
                            {
                                part = new Outsourced();
                                ((Outsourced)part).CompanyName = reader["CompanyName"].ToString();
                            }

                            // Set common properties for Inhouse and Outsourced parts
                            part.PartID = Convert.ToInt32(reader["PartID"]);
                            part.PartName = reader["Name"].ToString();
                            part.PartPrice = Convert.ToDecimal(reader["Price"]);
                            part.PartInStock = Convert.ToInt32(reader["InStock"]);
                            part.PartMin = Convert.ToInt32(reader["Min"]);
                            part.PartMax = Convert.ToInt32(reader["Max"]);
                            int machineId;
                            // MachineID is parsed from its text form, and anything that cannot be
                            // parsed is stored as 0. This field is set on every part, whichever
                            // kind it is.
                            if (!int.TryParse(reader["MachineId"].ToString(), out machineId))
                            {
                                part.MachineId = 0;
                            }
                            else
                            {
                                part.MachineId = machineId;

                            }
                            // An empty stored company name is replaced with "DEFAULT", so every
                            // part returned by the search has a non-empty CompanyName.
                            if (!string.IsNullOrEmpty(reader["CompanyName"].ToString()))
                            {
                                part.CompanyName = reader["CompanyName"].ToString();
                            }
                            else
                            {
                                part.CompanyName = "DEFAULT";
                            }

                            part.InventoryType = inventoryType;
                            parts.Add(part);
                        }
                    }
                }
            }

            return parts;
        }

        /// <summary>
        /// Predicts the id that the next part insert will receive. sqlite_sequence holds the
        /// highest id ever issued, not the current maximum, so deleted ids are not reused. For
        /// example, if parts 1 to 5 were inserted and part 5 was deleted, seq is still 5 and this
        /// returns 6. The id is not reserved, so an insert made between this call and the caller's
        /// own insert takes it first.
        /// </summary>
        public int GetNextPartID()
        {
            string connectionString = "Data Source=appdata.db;Version=3;";
            int nextPartID = 0;

            using (var conn = new SQLiteConnection(connectionString))
            {
                conn.Open();
                using (var cmd = new SQLiteCommand(
                    "SELECT seq + 1 AS NextID FROM sqlite_sequence WHERE name = 'Parts';", conn))
                {
                    var result = cmd.ExecuteScalar();
                    // ExecuteScalar returns null when sqlite_sequence has no Parts row, which is
                    // the case until the first part has been inserted.
                    if (result != DBNull.Value && result != null)
                    {
                        nextPartID = Convert.ToInt32(result);
                    }
                    else
                    {
                        nextPartID = 1; // Start from 1 if there are no parts
                    }
                }
            }

            return nextPartID;
        }
        /// <summary>
        /// ProductID is assigned by AUTOINCREMENT and is not returned. GetNextProductID, read just
        /// before this call, gives the value SQLite will use, as long as no other product insert
        /// happens in between.
        /// </summary>
        public void InsertProduct(string name, decimal price, int inStock, int min, int max) //Methods for database => Product
        {

            using (var conn = new SQLiteConnection("Data Source=appdata.db;Version=3;"))
            {
                conn.Open();

                using (var cmd = new SQLiteCommand(
                    @"
            INSERT INTO Products (Name, Price, InStock, Min, Max)
            VALUES (@Name, @Price, @InStock, @Min, @Max)", conn))
                {
                    cmd.Parameters.AddWithValue("@Name", name);
                    cmd.Parameters.AddWithValue("@Price", price);
                    cmd.Parameters.AddWithValue("@InStock", inStock);
                    cmd.Parameters.AddWithValue("@Min", min);
                    cmd.Parameters.AddWithValue("@Max", max);
                    cmd.ExecuteNonQuery();
                }

            }
        }

        /// <summary>
        /// Overwrites every column of the matched row. The outcome goes to the console rather than
        /// to a message box. Links in AssociatedParts are not touched.
        /// </summary>
        public void UpdateProduct(int productId, string name, decimal price, int inStock, int min, int max)
        {
            using (var conn = new SQLiteConnection("Data Source=appdata.db;Version=3;"))
            {
                conn.Open();

                using (var cmd = new SQLiteCommand(
                    @"
            UPDATE Products
            SET Name = @Name, Price = @Price, InStock = @InStock, Min = @Min, Max = @Max
            WHERE ProductID = @ProductID", conn))
                {
                    cmd.Parameters.AddWithValue("@ProductID", productId);
                    cmd.Parameters.AddWithValue("@Name", name);
                    cmd.Parameters.AddWithValue("@Price", price);
                    cmd.Parameters.AddWithValue("@InStock", inStock);
                    cmd.Parameters.AddWithValue("@Min", min);
                    cmd.Parameters.AddWithValue("@Max", max);
                    int rowsAffected = cmd.ExecuteNonQuery();
                    if (rowsAffected > 0)
                    {
                        Console.WriteLine("Product updated successfully.");
                    }
                    else
                    {
                        Console.WriteLine("No product found with the given ID.");
                    }
                }
            }
        }

        /// <summary>
        /// Removes only the Products row. Link rows in AssociatedParts that carry this ProductID
        /// are left in place, and because foreign keys are not enforced on this connection the
        /// delete is not blocked by them.
        /// </summary>
        public void DeleteProduct(int productId)
        {
            using (var conn = new SQLiteConnection("Data Source=appdata.db;Version=3;"))
            {
                conn.Open();
                using (var cmd = new SQLiteCommand(
                    @"DELETE FROM Products WHERE ProductID = @ProductID", conn))
                {
                    cmd.Parameters.AddWithValue("@ProductID", productId);
                    int rowsAffected = cmd.ExecuteNonQuery();
                    if (rowsAffected > 0)
                    {
                        Console.WriteLine("Product deleted successfully.");
                    }
                    else
                    {
                        Console.WriteLine("No product found with the given ID.");
                    }
                }
            }
        }

        /// <summary>
        /// Maps each Products row to a Product object. Associated parts are not loaded here; they
        /// are read separately through GetAssociatedParts.
        /// </summary>
        public BindingList<Product> LoadProducts()
        {
            BindingList<Product> products = new BindingList<Product>();
            using (var conn = new SQLiteConnection("Data Source=appdata.db;Version=3;"))
            {
                conn.Open();
                using (var cmd = new SQLiteCommand("SELECT * FROM Products", conn))
                {
                    using (var reader = cmd.ExecuteReader())
                    {
                        while (reader.Read())
                        {
                            var product = new Product
                            {
                                ProductID = Convert.ToInt32(reader["ProductID"]),
                                ProductName = reader["Name"].ToString(),
                                ProductPrice = Convert.ToDecimal(reader["Price"]),
                                ProductInStock = Convert.ToInt32(reader["InStock"]),
                                ProductMin = Convert.ToInt32(reader["Min"]),
                                ProductMax = Convert.ToInt32(reader["Max"])
                            };
                            products.Add(product);
                        }
                    }
                }
            }
            return products;
        }

        /// <summary>
        /// Returns a list instead of a single object, so the result can be bound directly. Because
        /// ProductID is the primary key, the list holds zero or one product.
        /// </summary>
        public BindingList<Product> SearchProductById(int productId)
        {
            BindingList<Product> products = new BindingList<Product>();

            using (var conn = new SQLiteConnection("Data Source=appdata.db;Version=3;"))
            {
                conn.Open();
                using (var cmd = new SQLiteCommand(
                    @"SELECT * FROM Products WHERE ProductID = @ProductID", conn))
                {
                    cmd.Parameters.AddWithValue("@ProductID", productId);

                    using (var reader = cmd.ExecuteReader())
                    {
                        while (reader.Read())
                        {
                            var product = new Product
                            {
                                ProductID = Convert.ToInt32(reader["ProductID"]),
                                ProductName = reader["Name"].ToString(),
                                ProductPrice = Convert.ToDecimal(reader["Price"]),
                                ProductInStock = Convert.ToInt32(reader["InStock"]),
                                ProductMin = Convert.ToInt32(reader["Min"]),
                                ProductMax = Convert.ToInt32(reader["Max"])
                            };
                            products.Add(product);
                        }
                    }
                }
            }
            return products;
        }

        /// <summary>
        /// CAST turns the numeric columns into text so LIKE can do substring matching on them. For
        /// example, the term "10" matches ProductID 10 or 110, and an InStock of 100. An empty term
        /// matches every product.
        /// </summary>
        public BindingList<Product> SearchProducts(string searchTerm)
        {
            BindingList<Product> products = new BindingList<Product>();

            using (var conn = new SQLiteConnection("Data Source=appdata.db;Version=3;"))
            {
                conn.Open();
                using (var cmd = new SQLiteCommand(
                    @"
            SELECT * 
            FROM Products
            WHERE 
                Name LIKE @SearchTerm OR
                CAST(ProductID AS TEXT) LIKE @SearchTerm OR
                CAST(Price AS TEXT) LIKE @SearchTerm OR
                CAST(InStock AS TEXT) LIKE @SearchTerm OR
                CAST(Min AS TEXT) LIKE @SearchTerm OR
                CAST(Max AS TEXT) LIKE @SearchTerm", conn))
                {
                    cmd.Parameters.AddWithValue("@SearchTerm", $"%{searchTerm}%");
                    using (var reader = cmd.ExecuteReader())
                    {
                        while (reader.Read())
                        {
                            var product = new Product
                            {
                                ProductID = Convert.ToInt32(reader["ProductID"]),
                                ProductName = reader["Name"].ToString(),
                                ProductPrice = Convert.ToDecimal(reader["Price"]),
                                ProductInStock = Convert.ToInt32(reader["InStock"]),
                                ProductMin = Convert.ToInt32(reader["Min"]),
                                ProductMax = Convert.ToInt32(reader["Max"])
                            };
                            products.Add(product);
                        }
                    }
                }
            }

            return products;
        }

        /// <summary>
        /// The IN subquery returns each linked part once, even when the same link is stored several
        /// times. The order of the rows is not specified. Only the fields set in each initializer
        /// are filled, so InventoryType is left at its default here.
        /// </summary>
        public BindingList<Part> GetAssociatedParts(int productId)
        {
            BindingList<Part> associatedParts = new BindingList<Part>();

            using (var conn = new SQLiteConnection("Data Source=appdata.db;Version=3;"))
            {
                conn.Open();
                using (var cmd = new SQLiteCommand(
                    @"
            SELECT p.PartID, p.Name, p.Price, p.InStock, p.Min, p.Max, p.Type, p.MachineID, p.CompanyName
            FROM Parts p
            WHERE p.PartID IN (
                SELECT ap.PartID
                FROM AssociatedParts ap
                WHERE ap.ProductID = @ProductID
            );", conn))
                {
                    cmd.Parameters.AddWithValue("@ProductID", productId);
                    using (var reader = cmd.ExecuteReader())
                    {
                        while (reader.Read())
                        {
                            string partType = reader["Type"].ToString();
                            Part part;

                            // Instantiate the part based on its type
                            if (partType == "Inhouse")
                            {
                                part = new Inhouse
                                {
                                    PartID = Convert.ToInt32(reader["PartID"]),
                                    PartName = reader["Name"].ToString(),
                                    PartPrice = Convert.ToDecimal(reader["Price"]),
                                    PartInStock = Convert.ToInt32(reader["InStock"]),
                                    PartMin = Convert.ToInt32(reader["Min"]),
                                    PartMax = Convert.ToInt32(reader["Max"]),
                                    MachineID = Convert.ToInt32(reader["MachineID"])
                                };
                            }
                            else if (partType == "Outsource")
                            {
                                part = new Outsourced
                                {
                                    PartID = Convert.ToInt32(reader["PartID"]),
                                    PartName = reader["Name"].ToString(),
                                    PartPrice = Convert.ToDecimal(reader["Price"]),
                                    PartInStock = Convert.ToInt32(reader["InStock"]),
                                    PartMin = Convert.ToInt32(reader["Min"]),
                                    PartMax = Convert.ToInt32(reader["Max"]),
                                    CompanyName = reader["CompanyName"].ToString()
                                };
                            }
                            else
                            {
                                // Unlike LoadParts, which skips rows with an unknown type, this
                                // method throws. The exception abandons the whole list, not just
                                // the row that caused it.
                                throw new InvalidOperationException("Unknown part type: " + partType);
                            }

                            associatedParts.Add(part);
                        }
                    }
                }
            }

            return associatedParts;
        }

        /// <summary>
        /// Works the same way as GetNextPartID, but for the Products sequence. It returns 1 before
        /// any product has ever been inserted.
        /// </summary>
        public int GetNextProductID()
        {
            string connectionString = "Data Source=appdata.db;Version=3;";
            int nextProductID = 0;
            using (var conn = new SQLiteConnection(connectionString))
            {
                conn.Open();
                using (var cmd = new SQLiteCommand(
                    "SELECT seq + 1 AS NextID FROM sqlite_sequence WHERE name = 'Products';", conn))
                {
                    var result = cmd.ExecuteScalar();
                    if (result != DBNull.Value && result != null)
                    {
                        nextProductID = Convert.ToInt32(result);
                    }
                    else
                    {
                        nextProductID = 1; // Start from 1 if there are no products
                    }
                }
            }
            return nextProductID;
        }
    }
}
