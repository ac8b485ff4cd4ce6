/*
 * Looks up strings and objects from a named resource set for one culture fixed at construction.
 * Each constructor binds the base name RootNamespace.ResourceName to the assembly calling it, and
 * both getters pass the stored culture to every lookup.
 */
using System.Resources;
using System.Globalization;

namespace Dorvator.Globalization.Language
{
    public class Resource
    {
        public ResourceManager ResourceManager;
        /// <summary>
        /// Captured once, so later changes to the thread's culture don't affect lookups.
        /// </summary>
        private CultureInfo CultInf;

        /// <summary>
        /// For example, "App" and "Strings" give the base name "App.Strings".
        /// </summary>
        public Resource(string RootNamespace, string ResourceName)
        {
            // use current culture
            CultInf = System.Threading.Thread.CurrentThread.CurrentCulture;

            // initialize the resource manager
            ResourceManager = new ResourceManager(RootNamespace + "." + ResourceName, System.Reflection.Assembly.GetCallingAssembly());
        }
        public Resource(string RootNamespace, string ResourceName, CultureInfo CultureInf)
        {
            this.CultInf = CultureInf;
            
            // initialize the resource manager
            ResourceManager = new ResourceManager(RootNamespace + "." + ResourceName, System.Reflection.Assembly.GetCallingAssembly());
        }

        public string GetString(string Name)
        {
            string Res = ResourceManager.GetString(Name, CultInf);
            return Res;
        }

        public object GetObject(string Name)
        {
            object Res = ResourceManager.GetObject(Name, CultInf);
            return Res;
        }
    }
}
