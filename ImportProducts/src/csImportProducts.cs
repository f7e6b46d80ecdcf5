/*
 * Loads a tab-delimited file into a DataTable whose columns come from the header row. It then lets
 * a caller check, default and apply column values one field at a time to a single shared product
 * object before saving it. Setting FileLocation parses the file at once, and Products exposes the
 * filled table. Per row, the calls go SetProduct to reset, SetField for each column, then
 * FinalizeProduct, which updates when Product_ID is non-zero and inserts otherwise. Column names
 * are matched after trimming and lower-casing, so "Price " and "price" name the same field.
 */
using System;
using Microsoft.VisualBasic.FileIO;
using System.Data;
using Infragistics.Win.UltraWinGrid;
using System.Windows.Forms;
using Microsoft.VisualBasic;


namespace ImportProducts
{
    public class csImportProducts
    {
        /// <summary>
        /// The one product record reused for every imported row; its values carry over between rows
        /// until SetProduct resets them.
        /// </summary>
        Products.csProducts cProd = new Products.csProducts();
        Products.csProductSearch cProdSearch = new Products.csProductSearch();
        
        /// <summary>
        /// Filled only by getUploadedFileData; its column names and count follow the file's header
        /// row rather than a fixed schema.
        /// </summary>
        DataTable dtProducts = new DataTable("Products");

        string sFileLocation = "";
        /// <summary>
        /// Assigning a path parses the file immediately, so the file must exist and be readable at
        /// the moment of assignment.
        /// </summary>
        public string FileLocation
        {
            get
            {
                return sFileLocation;
            }
            set
            {
                sFileLocation = value;
                getUploadedFileData();
            }
        }

        public DataTable Products 
        {
            get
            {
                return dtProducts;
            }
        }
        
        /// <summary>
        /// Treats the first record as the header and adds one string column per header field. It
        /// adds each later record as a row through Rows.Add(object[]). A record with more fields
        /// than columns makes Rows.Add throw, and one with fewer leaves the remaining cells null.
        /// For example, the lines "SKU\tPrice" and "A1\t9.99" give a two-column table with one row.
        /// </summary>
        private DataTable getUploadedFileData()
        {
            using (TextFieldParser parser = new TextFieldParser(sFileLocation))
            {
                // Only tabs split fields, so commas inside a value stay part of that value.
                parser.SetDelimiters(new string[] { "\t" });
                bool bHead = true;
                while (!parser.EndOfData)
                {
                    //Processing row
                    string[] fields = parser.ReadFields();
                    // The flag is cleared after the first record, so only that record becomes
                    // column names.
                    if (bHead)
                    {
                        bHead = false;
                        foreach (string field in fields)
                        {
                            dtProducts.Columns.Add(field);
                        }
                    }
                    else
                    {
                        dtProducts.Rows.Add(fields);
                    }                    
                }
            }         
            
            return dtProducts;
        }

        /// <summary>
        /// Clears every field to zero, empty or false. Product_ID 0 means FinalizeProduct will
        /// insert unless something sets the ID before it runs.
        /// </summary>
        public void SetProduct()
        {
            cProd.Product_ID = 0;
            cProd.SKU = "";
            cProd.Product_Name = "";
            cProd.Product_Number = "";
            cProd.Description = "";
            cProd.Category_ID = 0;
            cProd.Stock = 0;
            cProd.Low_Limit = 0;
            cProd.Price = 0;
            cProd.Cost = 0;
            cProd.Taxable = false;
            cProd.Taxable2 = false;
            cProd.Service = false;
            cProd.Bin_Location = "";
            cProd.PriceB = 0;
            cProd.PriceC = 0;
            cProd.PriceD = 0;
        }

        public void FinalizeProduct()
        {
            // A non-zero ID is taken to mean the product already exists, so it is updated instead
            // of inserted.
            if (cProd.Product_ID != 0)
            {
                //Update Product
                cProd.UpdateProducts();
                
            }
            else
            {
                //Insert Product
                cProd.InsertProducts();
            }
        }
        //return true if valid
        public bool isValidValue(string sField, string sData)        
        {
            // Text fields and unrecognised names always pass. Numeric fields must satisfy
            // Information.IsNumeric. Flag fields must equal bool.TrueString or bool.FalseString
            // exactly, so "True" passes while "true" or "1" fails, even though Convert.ToBoolean
            // in SetField would accept "true".
            switch (sField.Trim().ToLower())
            {
                case "sku":
                    return true;
                case "productname":
                    return true;
                case "productnumber":
                    return true;
                case "description":
                    return true;
                case "category":
                    if (Information.IsNumeric(sData))
                        return true;
                    else
                        return false;
                case "stock":
                    if (Information.IsNumeric(sData))
                        return true;
                    else
                        return false;
                case "lowlimit":
                    if (Information.IsNumeric(sData))
                        return true;
                    else
                        return false;
                case "price":
                    if (Information.IsNumeric(sData))
                        return true;
                    else
                        return false;
                case "cost":
                    if (Information.IsNumeric(sData))
                        return true;
                    else
                        return false;
                case "taxable":
                    if (sData == bool.TrueString || sData == bool.FalseString)
                    {
                        return true;
                    }
                    else
                        return false;
                case "taxable2":
                    if (sData == bool.TrueString || sData == bool.FalseString)
                    {
                        return true;
                    }
                    else
                        return false;
                case "service":
                    if (sData == bool.TrueString || sData == bool.FalseString)
                    {
                        return true;
                    }
                    else
                        return false;
                case "binlocation":
                    return true;
                case "priceb":
                    if (Information.IsNumeric(sData))
                        return true;
                    else
                        return false;
                case "pricec":
                    if (Information.IsNumeric(sData))
                        return true;
                    else
                        return false;
                case "priced":
                    if (Information.IsNumeric(sData))
                        return true;
                    else
                        return false;
                default:
                    return true;
            }
        }

        /// <summary>
        /// Returns true for cost, price, lowlimit, stock, taxable, taxable2, priceb, pricec and
        /// priced. Any other name, including category and service, returns false.
        /// </summary>
        public bool isNumericColumn(string sField)
        {
            switch (sField.Trim().ToLower())
            {
                case "cost":
                    return true;
                case "price":
                    return true;
                case "lowlimit":
                    return true;
                case "stock":
                    return true;
                case "taxable":
                    return true;
                case "taxable2":
                    return true;
                case "priceb":
                    return true;
                case "pricec":
                    return true;
                case "priced":
                    return true;
                default:
                    return false;
            }
        }

        /// <summary>
        /// Accepts seventeen names. Apart from product_image, they are written without spaces or
        /// underscores, so a header such as "Product Name" is rejected.
        /// </summary>
        public bool isValidColumn(string sField)
        {
            switch (sField.Trim().ToLower())
            {
                case "sku":
                    return true;
                case "productname":
                    return true;
                case "productnumber":
                    return true;
                case "description":
                    return true;
                case "category":
                    return true;
                case "stock":
                    return true;
                case "lowlimit":
                    return true;
                case "price":
                    return true;
                case "cost":
                    return true;
                case "taxable":
                    return true;
                case "taxable2":
                    return true;
                case "service":
                    return true;
                case "binlocation":
                    return true;
                case "priceb":
                    return true;
                case "pricec":
                    return true;
                case "priced":
                    return true;
                case "product_image":
                    return true;
                default:
                    return false;
            }
            
        }

        /// <summary>
        /// Each default has the form that isValidValue accepts for its field: "0" for numbers,
        /// "False" for flags, and an empty string for text and unknown names.
        /// </summary>
        public string getDefaultValue(string sField)
        {
            switch (sField.Trim().ToLower())
            {
                case "sku":
                    return "";
                case "productname":
                    return "";
                case "productnumber":
                    return "";
                case "description":
                    return "";
                case "category":
                    return "0";
                case "stock":
                    return "0";
                case "lowlimit":
                    return "0";
                case "price":
                    return "0";
                case "cost":
                    return "0";
                case "taxable":
                    return "False";
                case "taxable2":
                    return "False";
                case "service":
                    return "False";
                case "binlocation":
                    return "";
                case "priceb":
                    return "0";
                case "pricec":
                    return "0";
                case "priced":
                    return "0";
                default:
                    return "";
            }
        }
        
        //Set Field
        public void SetField(string sField, string sData)
        {
            // Every exception inside the switch is caught and discarded. This covers the
            // unknown-column exception and any conversion failure. The field then keeps whatever
            // value it had before, and the caller gets no signal.
            try
            {
                switch (sField.Trim().ToLower())
                {
                    case "sku":
                        cProd.SKU = sData;
                        break;
                    case "productname":
                        cProd.Product_Name = sData;
                        break;
                    case "productnumber":
                        cProd.Product_Number = sData;
                        // GetProductID runs right after the number is assigned, so it sees this
                        // row's number. It is the only call here besides SetProduct's reset that
                        // runs between rows, before FinalizeProduct reads Product_ID.
                        cProd.GetProductID();
                        break;
                    case "description":
                        cProd.Description = sData;
                        break;
                    case "category":
                        // Convert.ToInt64 accepts only whole-number text. A value like "3.5"
                        // passes IsNumeric in isValidValue but throws here, and the catch leaves
                        // the earlier value in place.
                        cProd.Category_ID = Convert.ToInt64(sData);
                        break;
                    case "stock":
                        cProd.Stock = Convert.ToInt64(sData);
                        break;
                    case "lowlimit":
                        cProd.Low_Limit = Convert.ToInt64(sData);
                        break;
                    case "price":
                        // Convert.ToDecimal parses with the current culture, so the decimal
                        // separator in the file must match it.
                        cProd.Price = Convert.ToDecimal(sData);
                        break;
                    case "cost":
                        cProd.Cost = Convert.ToDecimal(sData);
                        break;
                    case "taxable":
                        // Convert.ToBoolean accepts "True" or "False" in any letter case, and
                        // throws on other text such as "1" or "yes".
                        cProd.Taxable = Convert.ToBoolean(sData);
                        break;
                    case "taxable2":
                        cProd.Taxable2 = Convert.ToBoolean(sData);
                        break;
                    case "service":
                        cProd.Service = Convert.ToBoolean(sData);
                        break;
                    case "binlocation":
                        cProd.Bin_Location = sData;
                        break;
                    case "priceb":
                        cProd.PriceB = Convert.ToDecimal(sData);
                        break;
                    case "pricec":
                        cProd.PriceC = Convert.ToDecimal(sData);
                        break;
                    case "priced":
                        cProd.PriceD = Convert.ToDecimal(sData);
                        break;
                    default:
                        // Reached for any name without a case above, including product_image,
                        // which isValidColumn accepts. The throw is swallowed by the catch below,
                        // so nothing on the product changes.
                        throw (new ApplicationException("Column name not found: " + sField));
                }
            }
            catch (Exception e)
            {
            }
        }




    }
}
