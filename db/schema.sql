-- Tables of the warehouse database; load into an empty database (README).

CREATE TABLE users (
  username VARCHAR(45) PRIMARY KEY,
  password VARCHAR(45)
);

CREATE TABLE employees (
  id_employee INT AUTO_INCREMENT PRIMARY KEY,
  name VARCHAR(45),
  surname VARCHAR(45),
  position VARCHAR(45),
  started_in_company DATE
);

-- InventoryForm copies its cells into OrdersForm's grid by position, so this order matters.
CREATE TABLE items (
  id_items INT AUTO_INCREMENT PRIMARY KEY,
  item_name VARCHAR(45),
  item_volume SMALLINT,
  is_fragile TINYINT(1),
  item_type VARCHAR(45),
  item_description VARCHAR(250),
  manufacturer VARCHAR(45),
  manufacture_date DATE
);

CREATE TABLE places (
  id_places INT AUTO_INCREMENT PRIMARY KEY,
  warehouse_no INT,
  warehouse_type VARCHAR(45),
  section VARCHAR(45)
);

CREATE TABLE order_processed (
  id_order_processed INT AUTO_INCREMENT PRIMARY KEY,
  employee_id INT,
  place_of_processing_id INT,
  date_processed DATE,
  order_complete TINYINT(1)
);

-- One row per item of an order; all of them carry the id of their order_processed row.
CREATE TABLE order_contents (
  id_order_contents INT,
  item_id INT
);
