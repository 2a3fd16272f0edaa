/*
 * Holds Year objects for selection lists, either added one at a time or as a fixed range through
 * AddAll.
 */
using System;
using System.Collections.Generic;
using DataAccessLayer;
using System.Collections;

namespace BusinessLayer
{
    public class YearManager : CollectionBase
    {

        public YearManager()
        {

        }

        public bool Contains(Year item)
        {
            return (List.Contains(item));
        }

        public int IndexOf(Year item)
        {
            return (List.IndexOf(item));
        }
        public void CopyTo(Year[] array, int index)
        {
            List.CopyTo(array, index);
        }

        public Year this[int index]
        {
            get
            {
                return ((Year)List[index]);
            }
            set
            {
                List[index] = value;
            }
        }

        /// <summary>
        /// Returns the index of the new Year in the list.
        /// </summary>
        public int Add(int year)
        {
            Year item = new Year();
            item.YearValue = year;

            return (List.Add(item));
        }

        public void AddAll()
        {
            // Covers 1991 through next year inclusive, so the count is the current year minus
            // 1989. Calling AddAll again appends the whole range a second time.
            for (int i = 1991; i <= DateTime.Today.Year + 1; i++)
            {
                Year y = new Year();
                y.YearValue = i;
                List.Add(y);
            }

        }

        public void Remove(Year item)
        {
            List.Remove(item);
        }
    }
}
