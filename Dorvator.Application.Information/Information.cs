/*
 * Holds descriptive metadata for an application (name, version, root namespace, license key,
 * executable path and development stage) as plain settable fields behind properties, with no
 * validation. The constructors fill a growing prefix of these values and start the stage at
 * Undefined. Two read-only properties derive values on each read: Revision shortens the version
 * string, and CurrentDevelopmentStageName turns the stage into a short label.
 */
using Dorvator.Application;

namespace Dorvator.Application
{
    public class Information
    {
        /// <summary>
        /// Members run from 0 to 5 in order of maturity. Undefined is 0, so it is also the default
        /// value of this enum type.
        /// </summary>
        public enum ApplicationDevelopmentStage
        {
            Undefined = 0,
            Pre_Alpha = 1,
            Alpha = 2,
            Beta = 3,
            Release_Candidate = 4,
            General_Availability_Release = 5
        }

        private string AppName;

        private string AppVersion;

        private string AppRootNamespace;

        private string AppLicenseKey;

        /// <summary>
        /// No constructor sets this field, so it stays null until ExecutablePath is assigned.
        /// </summary>
        private string ExecPath;

        private ApplicationDevelopmentStage DevelopmentStage;

        /// <summary>
        /// Fields not set by a constructor keep their default of null. Each overload sets the stage
        /// to Undefined explicitly, even though that is already the field's default.
        /// </summary>
        public Information()
        {
            DevelopmentStage = ApplicationDevelopmentStage.Undefined;
        }

        public Information(string ApplicationName)
        {
            DevelopmentStage = ApplicationDevelopmentStage.Undefined;
            Name = ApplicationName;
        }

        public Information(string ApplicationName, string ApplicationVersion)
        {
            DevelopmentStage = ApplicationDevelopmentStage.Undefined;
            Name = ApplicationName;
            Version = ApplicationVersion;
        }

        public Information(string ApplicationName, string ApplicationVersion, string ApplicationRootNamespace)
        {
            DevelopmentStage = ApplicationDevelopmentStage.Undefined;
            Name = ApplicationName;
            Version = ApplicationVersion;
            RootNamespace = ApplicationRootNamespace;
        }

        /// <summary>
        /// Writing AppLicenseKey directly has the same effect as going through LicenseKey, because
        /// that setter only assigns the field.
        /// </summary>
        public Information(string ApplicationName, string ApplicationVersion, string ApplicationRootNamespace, string ApplicationLicenseKey)
        {
            DevelopmentStage = ApplicationDevelopmentStage.Undefined;
            Name = ApplicationName;
            Version = ApplicationVersion;
            RootNamespace = ApplicationRootNamespace;
            AppLicenseKey = ApplicationLicenseKey;
        }

        public string Name
        {
            get
            {
                return AppName;
            }
            set
            {
                AppName = value;
            }
        }

        public string Version
        {
            get
            {
                return AppVersion;
            }
            set
            {
                AppVersion = value;
            }
        }

        public string RootNamespace
        {
            get
            {
                return AppRootNamespace;
            }
            set
            {
                AppRootNamespace = value;
            }
        }

        public string LicenseKey
        {
            get
            {
                return AppLicenseKey;
            }
            set
            {
                AppLicenseKey = value;
            }
        }

        /// <summary>
        /// Returns the first two dot-separated parts of Version, but only when there are at least
        /// three parts. For example, "1.4.2" gives "1.4", while "1.4" or "7" gives null, as does a
        /// null Version.
        /// </summary>
        public string Revision
        {
            get
            {
                string result = null;
                if (Version != null)
                {
                    string[] VersionNumberParts = Version.Split('.');
                    if (VersionNumberParts.Length > 2)
                        result = VersionNumberParts[0] + "." + VersionNumberParts[1];
                }
                return result;
            }
        }

        public string ExecutablePath
        {
            get
            {
                return ExecPath;
            }
            set
            {
                ExecPath = value;
            }
        }

        public ApplicationDevelopmentStage CurrentDevelopmentStage
        {
            get
            {
                return DevelopmentStage;
            }
            set
            {
                DevelopmentStage = value;
            }
        }

        /// <summary>
        /// Maps the stage to its label. Undefined gives an empty string, not null. A value cast
        /// from an integer outside 0 to 5 matches no case, so the property returns null.
        /// </summary>
        public string CurrentDevelopmentStageName
        {
            get
            {
                string result = null;
                switch (CurrentDevelopmentStage)
                {
                    case ApplicationDevelopmentStage.Undefined:
                        result = "";
                        break;
                    case ApplicationDevelopmentStage.Pre_Alpha:
                        result = "PA";
                        break;
                    case ApplicationDevelopmentStage.Alpha:
                        result = "Alpha";
                        break;
                    case ApplicationDevelopmentStage.Beta:
                        result = "Beta";
                        break;
                    case ApplicationDevelopmentStage.Release_Candidate:
                        result = "RC";
                        break;
                    case ApplicationDevelopmentStage.General_Availability_Release:
                        result = "GAR";
                        break;
                }
                return result;
            }
        }
    }
}
