/*
 * Nested classes with empty constructors only group layout constants, read as
 * Style.Form.Layout.Grid.Width without creating any instance.
 */
using System;

namespace Dorvator.UI
{
    public class Style
    {
        public Style()
        {
        }
        public class Form
        {
            public Form()
            {
            }
            public class Layout
            {
                public const Int32 TwipSize = 8;
                public Layout()
                {
                }
                public class Grid
                {
                    /// <summary>
                    /// Being const, these values are copied into referencing assemblies at compile
                    /// time, so changing them requires rebuilding those assemblies.
                    /// </summary>
                    public const Int32 Width = 8;
                    public const Int32 Height = 8;
                    public Grid()
                    {
                    }
                }
            }
        }
    }
}
