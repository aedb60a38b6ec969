/*
 * Answers type lookups for the localization library from a fixed map built once in the
 * constructor. The resource provider is given the same Localizer instance that is registered under
 * ILocalizer, so both registrations share it.
 */
using System;
using System.Collections.Generic;

using Android.App;
using Android.Content;
using Android.OS;
using Android.Runtime;
using Android.Views;
using Android.Widget;
using Autofac;
using Naxam.I18n;
using Naxam.I18n.Droid;
using Naxam.I18n.Forms;

namespace EmployeeApp.Droid
{
    public class DependencyGetter : Naxam.I18n.Forms.IDependencyGetter
    {
        private readonly Dictionary<Type, object> cache;

        public DependencyGetter()
        {

            var localizer = new Localizer();
            cache = new Dictionary<Type, object>{
                        {
                            typeof(ILocalizer), localizer
                        },
                        {
                            typeof(ILocalizedResourceProvider),
                            new LocalizedResourceProvider(localizer, App.ResManager)
                        }
                    };
        }

        public T Get<T>()
        {
            // Only ILocalizer and ILocalizedResourceProvider are registered, and any other T
            // throws KeyNotFoundException. Every call returns the same shared instance.
            return (T)cache[typeof(T)];
        }
    }
}
