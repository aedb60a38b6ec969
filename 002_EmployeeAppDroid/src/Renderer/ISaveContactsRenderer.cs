/*
 * Saves one person as a new device contact with name, phone, email, address, company and job
 * title. SaveContacts queues a raw-contact insert followed by one data row per field, each
 * pointing back at that raw contact. It then applies all of them as a single batch through the
 * content resolver.
 */
using Android.Content;
using Android.OS;
using Android.Provider;
using System;
using System.Collections.Generic;
using Xamarin.Forms;
using EmployeeApp.Helpers.DependencyService;
using static Android.Provider.ContactsContract;

namespace EmployeeApp.Droid.Renderer
{
    class ISaveContactsRenderer : EmployeeApp.Helpers.DependencyService.ISaveContacts
    {
        public ISaveContactsRenderer()
        {
        }

        public void SaveContacts(string FullName, string PhoneNumber, string CompanyName, string JobTitle, string Address, string Email)
        {
            List<ContentProviderOperation> ops = new List<ContentProviderOperation>();
            // ops is still empty, so this is 0. That is the index the raw-contact insert gets, and
            // every data row below refers back to it.
            int rawContactInsertIndex = ops.Count;

            // This insert must stay first, because the back references resolve to the id it
            // produces. A null account type and name create a contact that is not tied to any
            // account.
            ops.Add(ContentProviderOperation.NewInsert(RawContacts.ContentUri)
                .WithValue(RawContacts.InterfaceConsts.AccountType, null)
                .WithValue(RawContacts.InterfaceConsts.AccountName, null)
                .Build());

            // The whole FullName goes into the given-name field; it is not split into first and
            // last names.
            ops.Add(ContentProviderOperation.NewInsert(ContactsContract.Data.ContentUri)
              .WithValueBackReference(ContactsContract.Data.InterfaceConsts.RawContactId, rawContactInsertIndex)
              .WithValue(ContactsContract.Data.InterfaceConsts.Mimetype, ContactsContract.CommonDataKinds.StructuredName.ContentItemType)
              .WithValue(ContactsContract.CommonDataKinds.StructuredName.GivenName, FullName)
              .Build());

            // ------------------------------------------------------ Mobile Number
            ops.Add(ContentProviderOperation.NewInsert(ContactsContract.Data.ContentUri)
                .WithValueBackReference(ContactsContract.Data.InterfaceConsts.RawContactId, rawContactInsertIndex)
                .WithValue(ContactsContract.Data.InterfaceConsts.Mimetype, ContactsContract.CommonDataKinds.Phone.ContentItemType)
                .WithValue(ContactsContract.CommonDataKinds.Phone.Number, PhoneNumber)
                .WithValue(ContactsContract.CommonDataKinds.Phone.InterfaceConsts.Type, 0)
                .WithValue(ContactsContract.CommonDataKinds.Phone.InterfaceConsts.Label, "Primary Phone")
                .Build());

            // Phone and email both use type 0, the custom type, so each row's Label ("Primary
            // Phone", "Email") is what contacts apps show as its type.
            ops.Add(ContentProviderOperation.NewInsert(ContactsContract.Data.ContentUri)
                .WithValueBackReference(ContactsContract.Data.InterfaceConsts.RawContactId, rawContactInsertIndex)
                .WithValue(ContactsContract.Data.InterfaceConsts.Mimetype, ContactsContract.CommonDataKinds.Email.ContentItemType)
                .WithValue(ContactsContract.CommonDataKinds.Email.InterfaceConsts.Data, Email)
                .WithValue(ContactsContract.CommonDataKinds.Email.InterfaceConsts.Type, 0)
                .WithValue(ContactsContract.CommonDataKinds.Email.InterfaceConsts.Label, "Email")
                .Build());

            // The address is stored as one formatted string, not split into street, city and
            // postcode.
            ops.Add(ContentProviderOperation.NewInsert(ContactsContract.Data.ContentUri)
                .WithValueBackReference(ContactsContract.Data.InterfaceConsts.RawContactId, rawContactInsertIndex)
                .WithValue(ContactsContract.Data.InterfaceConsts.Mimetype, ContactsContract.CommonDataKinds.StructuredPostal.ContentItemType)
                .WithValue(ContactsContract.CommonDataKinds.StructuredPostal.FormattedAddress, Address)
                .Build());

            // Company and job title go into two separate organization rows, so the contact ends up
            // with two organization entries: one holding the company and one holding the title.
            ops.Add(ContentProviderOperation.NewInsert(ContactsContract.Data.ContentUri)
                .WithValueBackReference(ContactsContract.Data.InterfaceConsts.RawContactId, rawContactInsertIndex)
                .WithValue(ContactsContract.Data.InterfaceConsts.Mimetype, ContactsContract.CommonDataKinds.Organization.ContentItemType)
                .WithValue(ContactsContract.CommonDataKinds.Organization.Company, CompanyName)
                .Build());

            ops.Add(ContentProviderOperation.NewInsert(ContactsContract.Data.ContentUri)
              .WithValueBackReference(ContactsContract.Data.InterfaceConsts.RawContactId, rawContactInsertIndex)
              .WithValue(ContactsContract.Data.InterfaceConsts.Mimetype, ContactsContract.CommonDataKinds.Organization.ContentItemType)
              .WithValue(ContactsContract.CommonDataKinds.Organization.Title, JobTitle)              
              .Build());

            // ApplyBatch runs the operations in order. Any exception is caught, and the method
            // returns without telling the caller.
            try
            {
                Forms.Context.ContentResolver.ApplyBatch(ContactsContract.Authority, ops);
            }
            catch (System.Exception ex)
            {

            }
        }
    }
}
