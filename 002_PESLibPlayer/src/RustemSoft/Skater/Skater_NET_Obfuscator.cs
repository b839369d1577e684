/*
 * Declares an attribute for assemblies or classes, applied at most once.
 */
using System;

namespace RustemSoft.Skater
{
    [AttributeUsage(AttributeTargets.Assembly | AttributeTargets.Class, AllowMultiple = false)]
    public class Skater_NET_Obfuscator : Attribute
    {
        public string u;
    }
}
