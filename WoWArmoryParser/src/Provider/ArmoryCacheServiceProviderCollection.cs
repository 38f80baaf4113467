using System;
using System.Configuration.Provider;

namespace WoWArmoryParser.Provider
{
    /// <summary>
    /// A collection of <see cref="ArmoryCacheServiceProvider"/> objects.
    /// </summary>
    public class ArmoryCacheServiceProviderCollection : ProviderCollection
    {
        /// <summary>
        /// Gets an instance of <see cref="ArmoryCacheServiceProvider"/> by its name.
        /// </summary>
        /// <param name="providerName">Name of the provider.</param>
        /// <returns></returns>
        public new ArmoryCacheServiceProvider this[string providerName]
        {
            // The cast cannot fail, because Add only accepts ArmoryCacheServiceProvider instances.
            get { return (ArmoryCacheServiceProvider)base[providerName]; }
        }

        /// <summary>
        /// Adds a provider to the collection.
        /// </summary>
        /// <param name="provider">The <see cref="T:System.Configuration.Provider.ProviderBase"/> instance to be added.
        /// This must be an instance of <see cref="ArmoryCacheServiceProvider"/>.</param>
        /// <exception cref="System.ArgumentException">The provider is not an <see cref="ArmoryCacheServiceProvider"/>
        /// instance.</exception>
        /// <exception cref="System.ArgumentNullException">The <paramref name="provider"/> is a null reference.</exception>
        public override void Add(ProviderBase provider)
        {
            if (provider == null)
                throw new ArgumentNullException("provider");

            // Only ArmoryCacheServiceProvider instances are allowed in, so the typed indexer's
            // cast always holds. Any other ProviderBase throws ArgumentException here instead of
            // an InvalidCastException on a later lookup.
            if (!(provider is ArmoryCacheServiceProvider))
                throw new ArgumentException("invalid provider", "provider");
            base.Add(provider);
        }
    }
}
