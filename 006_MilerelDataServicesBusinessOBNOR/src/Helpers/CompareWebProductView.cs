/*
 * Orders web product views by the price from ProductHelpers.GetPriceToCompare. Ties are broken by
 * Subsystem and then by ShortName, both compared ignoring case under the invariant culture.
 */
using System;
using System.Collections.Generic;
using CALNENIX.API.Core;
using CALNENIX.API.WebInfo;
using Milerel.DataServices.Business.Base.Helpers;

namespace Milerel.DataServices.Business.OBNORA.Helpers
{
	public class CompareWebProductView : IComparer<IBusinessObject>
	{
		public int Compare(IBusinessObject o1, IBusinessObject o2)
		{
			// Objects that are not ITmarWebProductView throw InvalidCastException here.
			ITmarWebProductView c1 = (ITmarWebProductView)o1;
			ITmarWebProductView c2 = (ITmarWebProductView)o2;

			decimal p1 = ProductHelpers.GetPriceToCompare(c1);
			decimal p2 = ProductHelpers.GetPriceToCompare(c2);
			int i = p1.CompareTo(p2);
			if (i == 0)
			{
				i = String.Compare(c1.Subsystem, c2.Subsystem, StringComparison.InvariantCultureIgnoreCase);
			}
			if (i == 0)
			{
				i = String.Compare(c1.ShortName, c2.ShortName, StringComparison.InvariantCultureIgnoreCase);
			}
			return i;
		}
	}
}
