/*
 * Supplier entity with company details, sales and accounts contacts, bank details, login
 * credentials and credit terms, plus the products that refer to it.
 */
namespace InventorySystem.Models
{
    using System;
    using System.Collections.Generic;
    
    public class Supplier
    {
        public Supplier()
        {
            // Starts empty so the collection is not null on a new Supplier.
            this.Products = new HashSet<Product>();
        }
    
        public int Id { get; set; }
        public string company_name { get; set; }
        public string company_short_name { get; set; }
        public string sales_contact_name { get; set; }
        public string sales_contact_email { get; set; }
        public string sales_contact_phone { get; set; }
        public string sales_contact_mobile { get; set; }
        public string account_contact_name { get; set; }
        public string account_contact_email { get; set; }
        public string account_contact_phone { get; set; }
        public string account_contact_mobile { get; set; }
        public string bank_name { get; set; }
        public string account_name { get; set; }
        public string account_no { get; set; }
        public string address { get; set; }
        public string postcode { get; set; }
        public string login { get; set; }
        /// <summary>
        /// Holds the PasswordHasher hash set by the controller, or null when no password was
        /// posted.
        /// </summary>
        public string password { get; set; }
        /// <summary>
        /// Credit terms are kept as free text, exactly as entered.
        /// </summary>
        public string credit_limit { get; set; }
        public string credit_period { get; set; }
        public System.DateTime created_at { get; set; }
        public System.DateTime updated_at { get; set; }
        /// <summary>
        /// 1 for active and 0 after a soft delete.
        /// </summary>
        public int is_active { get; set; }
    
        public virtual ICollection<Product> Products { get; set; }
    }
}
